<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6011初期CD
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
	Public WithEvents cmd_次画面 As System.Windows.Forms.Button
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_登録 As System.Windows.Forms.Button
	Public WithEvents cmd_戻る As System.Windows.Forms.Button
	Public WithEvents immsk_請求団体郵便番号 As GrapeCity.Win.Editors.GcMask
	Public WithEvents imtxt_請求団体住所2 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_請求団体住所1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_請求団体名称 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_16 As System.Windows.Forms.Label
	Public WithEvents _Label1_17 As System.Windows.Forms.Label
	Public WithEvents fra_請求団体所在地 As System.Windows.Forms.GroupBox
	Public WithEvents immsk_郵便番号 As GrapeCity.Win.Editors.GcMask
	Public WithEvents _imtxt_所在地_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_所在地_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_責任者氏名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_責任者役職 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_名称 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_13 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents fra_請求書印字 As System.Windows.Forms.GroupBox
	Public WithEvents chk_直接支給 As System.Windows.Forms.CheckBox
	Public WithEvents imtxt_整理番号 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_消防団名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_調書証明団体 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_請求団体 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_団体名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imnum_条例定員数 As GrapeCity.Win.Editors.GcNumber
	Public WithEvents _Label1_15 As System.Windows.Forms.Label
	Public WithEvents _Label1_14 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団 As System.Windows.Forms.Label
	Public WithEvents lbl_条例定員数 As System.Windows.Forms.Label
	Public WithEvents lbl_整理番号 As System.Windows.Forms.Label
	Public WithEvents fra_団体情報 As System.Windows.Forms.GroupBox
	Public WithEvents lbl_システム名 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim MaskPatternField1 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
    Dim MaskLiteralField1 As GrapeCity.Win.Editors.Fields.MaskLiteralField = New GrapeCity.Win.Editors.Fields.MaskLiteralField()
    Dim MaskPatternField2 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
    Dim MaskPatternField3 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
    Dim MaskLiteralField2 As GrapeCity.Win.Editors.Fields.MaskLiteralField = New GrapeCity.Win.Editors.Fields.MaskLiteralField()
    Dim MaskPatternField4 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6011初期CD))
    Me.cmd_次画面 = New System.Windows.Forms.Button()
    Me.cmd_メインメニュー = New System.Windows.Forms.Button()
    Me.cmd_コードメニュー = New System.Windows.Forms.Button()
    Me.cmd_登録 = New System.Windows.Forms.Button()
    Me.fra_請求書印字 = New System.Windows.Forms.GroupBox()
    Me.fra_請求団体所在地 = New System.Windows.Forms.GroupBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.cmd_戻る = New System.Windows.Forms.Button()
    Me.immsk_請求団体郵便番号 = New GrapeCity.Win.Editors.GcMask(Me.components)
    Me.imtxt_請求団体住所2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_請求団体住所1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_請求団体名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me._Label1_16 = New System.Windows.Forms.Label()
    Me._Label1_17 = New System.Windows.Forms.Label()
    Me.immsk_郵便番号 = New GrapeCity.Win.Editors.GcMask(Me.components)
    Me._imtxt_所在地_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me._imtxt_所在地_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_責任者氏名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_責任者役職 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me._Label1_13 = New System.Windows.Forms.Label()
    Me._Label1_7 = New System.Windows.Forms.Label()
    Me._Label1_11 = New System.Windows.Forms.Label()
    Me._Label1_10 = New System.Windows.Forms.Label()
    Me._Label1_9 = New System.Windows.Forms.Label()
    Me.GrpBx1 = New System.Windows.Forms.GroupBox()
    Me.cmd_請求団体所在地 = New System.Windows.Forms.Button()
    Me.imtxt_氏名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_役職名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me._Label1_12 = New System.Windows.Forms.Label()
    Me._Label1_8 = New System.Windows.Forms.Label()
    Me._Label1_3 = New System.Windows.Forms.Label()
    Me.fra_団体情報 = New System.Windows.Forms.GroupBox()
    Me.chk_直接支給 = New System.Windows.Forms.CheckBox()
    Me.imtxt_整理番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_消防団名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_調書証明団体 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_請求団体 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imtxt_団体名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.imnum_条例定員数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
    Me._Label1_15 = New System.Windows.Forms.Label()
    Me._Label1_14 = New System.Windows.Forms.Label()
    Me._Label1_0 = New System.Windows.Forms.Label()
    Me._Label1_1 = New System.Windows.Forms.Label()
    Me._Label1_2 = New System.Windows.Forms.Label()
    Me.lbl_消防団 = New System.Windows.Forms.Label()
    Me.lbl_条例定員数 = New System.Windows.Forms.Label()
    Me.lbl_整理番号 = New System.Windows.Forms.Label()
    Me.lbl_システム名 = New System.Windows.Forms.Label()
    Me.lbl_メッセージ = New System.Windows.Forms.Label()
    Me.lbl_処理名 = New System.Windows.Forms.Label()
    Me.lbl_消防団名 = New System.Windows.Forms.Label()
    Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
    Me.imtxt_請求団体電話番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
    Me.fra_請求書印字.SuspendLayout()
    Me.fra_請求団体所在地.SuspendLayout()
    CType(Me.immsk_請求団体郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_請求団体住所2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_請求団体住所1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_請求団体名称, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.immsk_郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imtxt_所在地_1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imtxt_所在地_0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_責任者氏名, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_責任者役職, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_名称, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpBx1.SuspendLayout()
    CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_役職名, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fra_団体情報.SuspendLayout()
    CType(Me.imtxt_整理番号, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_消防団名, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_調書証明団体, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_請求団体, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_団体名, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imnum_条例定員数, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.imtxt_請求団体電話番号, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmd_次画面
    '
    Me.cmd_次画面.BackColor = System.Drawing.SystemColors.Control
    Me.cmd_次画面.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd_次画面.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd_次画面.Image = CType(resources.GetObject("cmd_次画面.Image"), System.Drawing.Image)
    Me.cmd_次画面.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.cmd_次画面.Location = New System.Drawing.Point(104, 426)
    Me.cmd_次画面.Name = "cmd_次画面"
    Me.cmd_次画面.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_次画面.Size = New System.Drawing.Size(89, 57)
    Me.cmd_次画面.TabIndex = 47
    Me.cmd_次画面.Text = "次画面"
    Me.cmd_次画面.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.cmd_次画面.UseVisualStyleBackColor = False
    '
    'cmd_メインメニュー
    '
    Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
    Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
    Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.cmd_メインメニュー.Location = New System.Drawing.Point(628, 426)
    Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
    Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
    Me.cmd_メインメニュー.TabIndex = 49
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
    Me.cmd_コードメニュー.Location = New System.Drawing.Point(532, 426)
    Me.cmd_コードメニュー.Name = "cmd_コードメニュー"
    Me.cmd_コードメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_コードメニュー.Size = New System.Drawing.Size(89, 57)
    Me.cmd_コードメニュー.TabIndex = 48
    Me.cmd_コードメニュー.Text = "ｺｰﾄﾞﾒﾆｭｰ"
    Me.cmd_コードメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.cmd_コードメニュー.UseVisualStyleBackColor = False
    '
    'cmd_登録
    '
    Me.cmd_登録.BackColor = System.Drawing.SystemColors.Control
    Me.cmd_登録.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd_登録.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd_登録.Image = CType(resources.GetObject("cmd_登録.Image"), System.Drawing.Image)
    Me.cmd_登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.cmd_登録.Location = New System.Drawing.Point(8, 426)
    Me.cmd_登録.Name = "cmd_登録"
    Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
    Me.cmd_登録.TabIndex = 46
    Me.cmd_登録.Text = "登  録"
    Me.cmd_登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.cmd_登録.UseVisualStyleBackColor = False
    '
    'fra_請求書印字
    '
    Me.fra_請求書印字.BackColor = System.Drawing.SystemColors.Control
    Me.fra_請求書印字.Controls.Add(Me.fra_請求団体所在地)
    Me.fra_請求書印字.Controls.Add(Me.immsk_郵便番号)
    Me.fra_請求書印字.Controls.Add(Me._imtxt_所在地_1)
    Me.fra_請求書印字.Controls.Add(Me._imtxt_所在地_0)
    Me.fra_請求書印字.Controls.Add(Me.imtxt_責任者氏名)
    Me.fra_請求書印字.Controls.Add(Me.imtxt_責任者役職)
    Me.fra_請求書印字.Controls.Add(Me.imtxt_名称)
    Me.fra_請求書印字.Controls.Add(Me._Label1_13)
    Me.fra_請求書印字.Controls.Add(Me._Label1_7)
    Me.fra_請求書印字.Controls.Add(Me._Label1_11)
    Me.fra_請求書印字.Controls.Add(Me._Label1_10)
    Me.fra_請求書印字.Controls.Add(Me._Label1_9)
    Me.fra_請求書印字.ForeColor = System.Drawing.SystemColors.ControlText
    Me.fra_請求書印字.Location = New System.Drawing.Point(9, 200)
    Me.fra_請求書印字.Name = "fra_請求書印字"
    Me.fra_請求書印字.Padding = New System.Windows.Forms.Padding(0)
    Me.fra_請求書印字.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.fra_請求書印字.Size = New System.Drawing.Size(705, 220)
    Me.fra_請求書印字.TabIndex = 26
    Me.fra_請求書印字.TabStop = False
    '
    'fra_請求団体所在地
    '
    Me.fra_請求団体所在地.BackColor = System.Drawing.SystemColors.Control
    Me.fra_請求団体所在地.Controls.Add(Me.imtxt_請求団体電話番号)
    Me.fra_請求団体所在地.Controls.Add(Me.Label1)
    Me.fra_請求団体所在地.Controls.Add(Me.cmd_戻る)
    Me.fra_請求団体所在地.Controls.Add(Me.immsk_請求団体郵便番号)
    Me.fra_請求団体所在地.Controls.Add(Me.imtxt_請求団体住所2)
    Me.fra_請求団体所在地.Controls.Add(Me.imtxt_請求団体住所1)
    Me.fra_請求団体所在地.Controls.Add(Me.imtxt_請求団体名称)
    Me.fra_請求団体所在地.Controls.Add(Me._Label1_16)
    Me.fra_請求団体所在地.Controls.Add(Me._Label1_17)
    Me.fra_請求団体所在地.ForeColor = System.Drawing.SystemColors.ControlText
    Me.fra_請求団体所在地.Location = New System.Drawing.Point(0, 81)
    Me.fra_請求団体所在地.Name = "fra_請求団体所在地"
    Me.fra_請求団体所在地.Padding = New System.Windows.Forms.Padding(0)
    Me.fra_請求団体所在地.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.fra_請求団体所在地.Size = New System.Drawing.Size(705, 139)
    Me.fra_請求団体所在地.TabIndex = 38
    Me.fra_請求団体所在地.TabStop = False
    Me.fra_請求団体所在地.Text = "請求団体所在地"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.SystemColors.Control
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label1.Location = New System.Drawing.Point(32, 113)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(120, 16)
    Me.Label1.TabIndex = 52
    Me.Label1.Text = "請求団体電話番号"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cmd_戻る
    '
    Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
    Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
    Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.cmd_戻る.Location = New System.Drawing.Point(608, 73)
    Me.cmd_戻る.Name = "cmd_戻る"
    Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
    Me.cmd_戻る.TabIndex = 44
    Me.cmd_戻る.Text = "戻　る"
    Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.cmd_戻る.UseVisualStyleBackColor = False
    '
    'immsk_請求団体郵便番号
    '
    Me.immsk_請求団体郵便番号.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.immsk_請求団体郵便番号.DisabledBackColor = System.Drawing.SystemColors.Window
    MaskPatternField1.MaxLength = 3
    MaskPatternField1.MinLength = 3
    MaskPatternField1.Pattern = "\D"
    MaskLiteralField1.Text = "-"
    MaskPatternField2.MaxLength = 4
    MaskPatternField2.MinLength = 4
    MaskPatternField2.Pattern = "\D"
    Me.immsk_請求団体郵便番号.Fields.AddRange(New GrapeCity.Win.Editors.Fields.MaskField() {MaskPatternField1, MaskLiteralField1, MaskPatternField2})
    Me.immsk_請求団体郵便番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.immsk_請求団体郵便番号.HighlightText = GrapeCity.Win.Editors.HighlightText.Always
    Me.immsk_請求団体郵便番号.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.immsk_請求団体郵便番号.Location = New System.Drawing.Point(160, 32)
    Me.immsk_請求団体郵便番号.Name = "immsk_請求団体郵便番号"
    Me.GcShortcut1.SetShortcuts(Me.immsk_請求団体郵便番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.immsk_請求団体郵便番号}, New String() {"ShortcutClear"}))
    Me.immsk_請求団体郵便番号.Size = New System.Drawing.Size(81, 21)
    Me.immsk_請求団体郵便番号.TabIndex = 39
    '
    'imtxt_請求団体住所2
    '
    Me.imtxt_請求団体住所2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_請求団体住所2.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_請求団体住所2.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_請求団体住所2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_請求団体住所2.Format = "ＺＴ"
    Me.imtxt_請求団体住所2.HighlightText = True
    Me.imtxt_請求団体住所2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_請求団体住所2.Location = New System.Drawing.Point(248, 56)
    Me.imtxt_請求団体住所2.MaxLength = 20
    Me.imtxt_請求団体住所2.Name = "imtxt_請求団体住所2"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_請求団体住所2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求団体住所2}, New String() {"ShortcutClear"}))
    Me.imtxt_請求団体住所2.Size = New System.Drawing.Size(301, 21)
    Me.imtxt_請求団体住所2.TabIndex = 41
    '
    'imtxt_請求団体住所1
    '
    Me.imtxt_請求団体住所1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_請求団体住所1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_請求団体住所1.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_請求団体住所1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_請求団体住所1.Format = "Ｚ"
    Me.imtxt_請求団体住所1.HighlightText = True
    Me.imtxt_請求団体住所1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_請求団体住所1.Location = New System.Drawing.Point(248, 32)
    Me.imtxt_請求団体住所1.MaxLength = 20
    Me.imtxt_請求団体住所1.Name = "imtxt_請求団体住所1"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_請求団体住所1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求団体住所1}, New String() {"ShortcutClear"}))
    Me.imtxt_請求団体住所1.Size = New System.Drawing.Size(301, 21)
    Me.imtxt_請求団体住所1.TabIndex = 40
    '
    'imtxt_請求団体名称
    '
    Me.imtxt_請求団体名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_請求団体名称.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_請求団体名称.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_請求団体名称.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_請求団体名称.Format = "Ｚ"
    Me.imtxt_請求団体名称.HighlightText = True
    Me.imtxt_請求団体名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_請求団体名称.Location = New System.Drawing.Point(160, 80)
    Me.imtxt_請求団体名称.MaxLength = 25
    Me.imtxt_請求団体名称.Name = "imtxt_請求団体名称"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_請求団体名称, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求団体名称}, New String() {"ShortcutClear"}))
    Me.imtxt_請求団体名称.Size = New System.Drawing.Size(365, 21)
    Me.imtxt_請求団体名称.TabIndex = 42
    '
    '_Label1_16
    '
    Me._Label1_16.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_16.ForeColor = System.Drawing.SystemColors.WindowText
    Me._Label1_16.Location = New System.Drawing.Point(43, 84)
    Me._Label1_16.Name = "_Label1_16"
    Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_16.Size = New System.Drawing.Size(110, 21)
    Me._Label1_16.TabIndex = 45
    Me._Label1_16.Text = "請求団体名称"
    Me._Label1_16.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_17
    '
    Me._Label1_17.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_17.ForeColor = System.Drawing.SystemColors.WindowText
    Me._Label1_17.Location = New System.Drawing.Point(40, 35)
    Me._Label1_17.Name = "_Label1_17"
    Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_17.Size = New System.Drawing.Size(113, 17)
    Me._Label1_17.TabIndex = 43
    Me._Label1_17.Text = "請求団体所在地"
    Me._Label1_17.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'immsk_郵便番号
    '
    Me.immsk_郵便番号.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.immsk_郵便番号.DisabledBackColor = System.Drawing.SystemColors.Window
    MaskPatternField3.MaxLength = 3
    MaskPatternField3.MinLength = 3
    MaskPatternField3.Pattern = "\D"
    MaskLiteralField2.Text = "-"
    MaskPatternField4.MaxLength = 4
    MaskPatternField4.MinLength = 4
    MaskPatternField4.Pattern = "\D"
    Me.immsk_郵便番号.Fields.AddRange(New GrapeCity.Win.Editors.Fields.MaskField() {MaskPatternField3, MaskLiteralField2, MaskPatternField4})
    Me.immsk_郵便番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.immsk_郵便番号.HighlightText = GrapeCity.Win.Editors.HighlightText.Always
    Me.immsk_郵便番号.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.immsk_郵便番号.Location = New System.Drawing.Point(160, 88)
    Me.immsk_郵便番号.Name = "immsk_郵便番号"
    Me.GcShortcut1.SetShortcuts(Me.immsk_郵便番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.immsk_郵便番号}, New String() {"ShortcutClear"}))
    Me.immsk_郵便番号.Size = New System.Drawing.Size(81, 21)
    Me.immsk_郵便番号.TabIndex = 12
    '
    '_imtxt_所在地_1
    '
    Me._imtxt_所在地_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me._imtxt_所在地_1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._imtxt_所在地_1.DisabledBackColor = System.Drawing.SystemColors.Window
    Me._imtxt_所在地_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me._imtxt_所在地_1.Format = "Ｚ"
    Me._imtxt_所在地_1.HighlightText = True
    Me._imtxt_所在地_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me._imtxt_所在地_1.Location = New System.Drawing.Point(248, 112)
    Me._imtxt_所在地_1.MaxLength = 20
    Me._imtxt_所在地_1.Name = "_imtxt_所在地_1"
    Me.GcShortcut1.SetShortcuts(Me._imtxt_所在地_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_所在地_1}, New String() {"ShortcutClear"}))
    Me._imtxt_所在地_1.Size = New System.Drawing.Size(301, 21)
    Me._imtxt_所在地_1.TabIndex = 14
    '
    '_imtxt_所在地_0
    '
    Me._imtxt_所在地_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me._imtxt_所在地_0.Cursor = System.Windows.Forms.Cursors.IBeam
    Me._imtxt_所在地_0.DisabledBackColor = System.Drawing.SystemColors.Window
    Me._imtxt_所在地_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me._imtxt_所在地_0.Format = "Ｚ"
    Me._imtxt_所在地_0.HighlightText = True
    Me._imtxt_所在地_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me._imtxt_所在地_0.Location = New System.Drawing.Point(248, 88)
    Me._imtxt_所在地_0.MaxLength = 20
    Me._imtxt_所在地_0.Name = "_imtxt_所在地_0"
    Me.GcShortcut1.SetShortcuts(Me._imtxt_所在地_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_所在地_0}, New String() {"ShortcutClear"}))
    Me._imtxt_所在地_0.Size = New System.Drawing.Size(301, 21)
    Me._imtxt_所在地_0.TabIndex = 13
    '
    'imtxt_責任者氏名
    '
    Me.imtxt_責任者氏名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_責任者氏名.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_責任者氏名.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_責任者氏名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_責任者氏名.Format = "Ｚ"
    Me.imtxt_責任者氏名.HighlightText = True
    Me.imtxt_責任者氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_責任者氏名.Location = New System.Drawing.Point(160, 192)
    Me.imtxt_責任者氏名.MaxLength = 13
    Me.imtxt_責任者氏名.Name = "imtxt_責任者氏名"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_責任者氏名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_責任者氏名}, New String() {"ShortcutClear"}))
    Me.imtxt_責任者氏名.Size = New System.Drawing.Size(209, 21)
    Me.imtxt_責任者氏名.TabIndex = 17
    '
    'imtxt_責任者役職
    '
    Me.imtxt_責任者役職.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_責任者役職.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_責任者役職.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_責任者役職.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_責任者役職.Format = "Ｚ"
    Me.imtxt_責任者役職.HighlightText = True
    Me.imtxt_責任者役職.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_責任者役職.Location = New System.Drawing.Point(160, 165)
    Me.imtxt_責任者役職.MaxLength = 15
    Me.imtxt_責任者役職.Name = "imtxt_責任者役職"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_責任者役職, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_責任者役職}, New String() {"ShortcutClear"}))
    Me.imtxt_責任者役職.Size = New System.Drawing.Size(233, 21)
    Me.imtxt_責任者役職.TabIndex = 16
    '
    'imtxt_名称
    '
    Me.imtxt_名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_名称.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_名称.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_名称.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_名称.Format = "Ｚ"
    Me.imtxt_名称.HighlightText = True
    Me.imtxt_名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_名称.Location = New System.Drawing.Point(160, 136)
    Me.imtxt_名称.MaxLength = 25
    Me.imtxt_名称.Name = "imtxt_名称"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_名称, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_名称}, New String() {"ShortcutClear"}))
    Me.imtxt_名称.Size = New System.Drawing.Size(365, 21)
    Me.imtxt_名称.TabIndex = 15
    '
    '_Label1_13
    '
    Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_13.Location = New System.Drawing.Point(2, 88)
    Me._Label1_13.Name = "_Label1_13"
    Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_13.Size = New System.Drawing.Size(105, 17)
    Me._Label1_13.TabIndex = 34
    Me._Label1_13.Text = "調書証明団体欄"
    '
    '_Label1_7
    '
    Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_7.Location = New System.Drawing.Point(72, 192)
    Me._Label1_7.Name = "_Label1_7"
    Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_7.Size = New System.Drawing.Size(81, 17)
    Me._Label1_7.TabIndex = 32
    Me._Label1_7.Text = "責任者氏名"
    Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_11
    '
    Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_11.Location = New System.Drawing.Point(72, 168)
    Me._Label1_11.Name = "_Label1_11"
    Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_11.Size = New System.Drawing.Size(81, 17)
    Me._Label1_11.TabIndex = 31
    Me._Label1_11.Text = "責任者役職"
    Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_10
    '
    Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_10.Location = New System.Drawing.Point(64, 140)
    Me._Label1_10.Name = "_Label1_10"
    Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_10.Size = New System.Drawing.Size(89, 17)
    Me._Label1_10.TabIndex = 30
    Me._Label1_10.Text = "名称"
    Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_9
    '
    Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_9.Location = New System.Drawing.Point(64, 88)
    Me._Label1_9.Name = "_Label1_9"
    Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_9.Size = New System.Drawing.Size(89, 17)
    Me._Label1_9.TabIndex = 29
    Me._Label1_9.Text = "所在地"
    Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'GrpBx1
    '
    Me.GrpBx1.Controls.Add(Me.cmd_請求団体所在地)
    Me.GrpBx1.Controls.Add(Me.imtxt_氏名)
    Me.GrpBx1.Controls.Add(Me.imtxt_役職名)
    Me.GrpBx1.Controls.Add(Me._Label1_12)
    Me.GrpBx1.Controls.Add(Me._Label1_8)
    Me.GrpBx1.Controls.Add(Me._Label1_3)
    Me.GrpBx1.Location = New System.Drawing.Point(9, 196)
    Me.GrpBx1.Name = "GrpBx1"
    Me.GrpBx1.Size = New System.Drawing.Size(704, 82)
    Me.GrpBx1.TabIndex = 8
    Me.GrpBx1.TabStop = False
    Me.GrpBx1.Text = "請求書印字項目（任意）"
    '
    'cmd_請求団体所在地
    '
    Me.cmd_請求団体所在地.BackColor = System.Drawing.SystemColors.Control
    Me.cmd_請求団体所在地.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmd_請求団体所在地.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmd_請求団体所在地.Location = New System.Drawing.Point(400, 54)
    Me.cmd_請求団体所在地.Name = "cmd_請求団体所在地"
    Me.cmd_請求団体所在地.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmd_請求団体所在地.Size = New System.Drawing.Size(137, 21)
    Me.cmd_請求団体所在地.TabIndex = 11
    Me.cmd_請求団体所在地.Text = "請求団体所在地へ"
    Me.cmd_請求団体所在地.UseVisualStyleBackColor = False
    '
    'imtxt_氏名
    '
    Me.imtxt_氏名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_氏名.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_氏名.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_氏名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_氏名.Format = "Ｚ"
    Me.imtxt_氏名.HighlightText = True
    Me.imtxt_氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_氏名.Location = New System.Drawing.Point(160, 50)
    Me.imtxt_氏名.MaxLength = 13
    Me.imtxt_氏名.Name = "imtxt_氏名"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_氏名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_氏名}, New String() {"ShortcutClear"}))
    Me.imtxt_氏名.Size = New System.Drawing.Size(209, 21)
    Me.imtxt_氏名.TabIndex = 10
    '
    'imtxt_役職名
    '
    Me.imtxt_役職名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_役職名.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_役職名.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_役職名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_役職名.Format = "Ｚ"
    Me.imtxt_役職名.HighlightText = True
    Me.imtxt_役職名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_役職名.Location = New System.Drawing.Point(160, 26)
    Me.imtxt_役職名.MaxLength = 40
    Me.imtxt_役職名.Name = "imtxt_役職名"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_役職名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_役職名}, New String() {"ShortcutClear"}))
    Me.imtxt_役職名.Size = New System.Drawing.Size(537, 21)
    Me.imtxt_役職名.TabIndex = 9
    '
    '_Label1_12
    '
    Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_12.Location = New System.Drawing.Point(8, 30)
    Me._Label1_12.Name = "_Label1_12"
    Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_12.Size = New System.Drawing.Size(81, 17)
    Me._Label1_12.TabIndex = 39
    Me._Label1_12.Text = "請求団体欄"
    '
    '_Label1_8
    '
    Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_8.Location = New System.Drawing.Point(56, 54)
    Me._Label1_8.Name = "_Label1_8"
    Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_8.Size = New System.Drawing.Size(97, 17)
    Me._Label1_8.TabIndex = 38
    Me._Label1_8.Text = "氏名"
    Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_3
    '
    Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_3.Location = New System.Drawing.Point(8, 30)
    Me._Label1_3.Name = "_Label1_3"
    Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_3.Size = New System.Drawing.Size(145, 17)
    Me._Label1_3.TabIndex = 37
    Me._Label1_3.Text = "役職名"
    Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'fra_団体情報
    '
    Me.fra_団体情報.BackColor = System.Drawing.SystemColors.Control
    Me.fra_団体情報.Controls.Add(Me.chk_直接支給)
    Me.fra_団体情報.Controls.Add(Me.imtxt_整理番号)
    Me.fra_団体情報.Controls.Add(Me.imtxt_消防団名)
    Me.fra_団体情報.Controls.Add(Me.imtxt_調書証明団体)
    Me.fra_団体情報.Controls.Add(Me.imtxt_請求団体)
    Me.fra_団体情報.Controls.Add(Me.imtxt_団体名)
    Me.fra_団体情報.Controls.Add(Me.imnum_条例定員数)
    Me.fra_団体情報.Controls.Add(Me._Label1_15)
    Me.fra_団体情報.Controls.Add(Me._Label1_14)
    Me.fra_団体情報.Controls.Add(Me._Label1_0)
    Me.fra_団体情報.Controls.Add(Me._Label1_1)
    Me.fra_団体情報.Controls.Add(Me._Label1_2)
    Me.fra_団体情報.Controls.Add(Me.lbl_消防団)
    Me.fra_団体情報.Controls.Add(Me.lbl_条例定員数)
    Me.fra_団体情報.Controls.Add(Me.lbl_整理番号)
    Me.fra_団体情報.ForeColor = System.Drawing.SystemColors.ControlText
    Me.fra_団体情報.Location = New System.Drawing.Point(8, 24)
    Me.fra_団体情報.Name = "fra_団体情報"
    Me.fra_団体情報.Padding = New System.Windows.Forms.Padding(0)
    Me.fra_団体情報.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.fra_団体情報.Size = New System.Drawing.Size(705, 165)
    Me.fra_団体情報.TabIndex = 0
    Me.fra_団体情報.TabStop = False
    Me.fra_団体情報.Text = "団体情報入力欄"
    '
    'chk_直接支給
    '
    Me.chk_直接支給.BackColor = System.Drawing.SystemColors.Control
    Me.chk_直接支給.Checked = True
    Me.chk_直接支給.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chk_直接支給.Cursor = System.Windows.Forms.Cursors.Default
    Me.chk_直接支給.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chk_直接支給.Location = New System.Drawing.Point(568, 20)
    Me.chk_直接支給.Name = "chk_直接支給"
    Me.chk_直接支給.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chk_直接支給.Size = New System.Drawing.Size(113, 21)
    Me.chk_直接支給.TabIndex = 3
    Me.chk_直接支給.Text = "直接支給する"
    Me.chk_直接支給.UseVisualStyleBackColor = False
    '
    'imtxt_整理番号
    '
    Me.imtxt_整理番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_整理番号.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_整理番号.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_整理番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_整理番号.Format = "H"
    Me.imtxt_整理番号.HighlightText = True
    Me.imtxt_整理番号.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.imtxt_整理番号.Location = New System.Drawing.Point(160, 132)
    Me.imtxt_整理番号.MaxLength = 5
    Me.imtxt_整理番号.Name = "imtxt_整理番号"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_整理番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_整理番号}, New String() {"ShortcutClear"}))
    Me.imtxt_整理番号.Size = New System.Drawing.Size(49, 21)
    Me.imtxt_整理番号.TabIndex = 7
    '
    'imtxt_消防団名
    '
    Me.imtxt_消防団名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_消防団名.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_消防団名.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_消防団名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_消防団名.Format = "Ｚ"
    Me.imtxt_消防団名.HighlightText = True
    Me.imtxt_消防団名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_消防団名.Location = New System.Drawing.Point(160, 84)
    Me.imtxt_消防団名.MaxLength = 15
    Me.imtxt_消防団名.Name = "imtxt_消防団名"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_消防団名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_消防団名}, New String() {"ShortcutClear"}))
    Me.imtxt_消防団名.Size = New System.Drawing.Size(233, 21)
    Me.imtxt_消防団名.TabIndex = 5
    '
    'imtxt_調書証明団体
    '
    Me.imtxt_調書証明団体.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_調書証明団体.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_調書証明団体.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_調書証明団体.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_調書証明団体.Format = "9"
    Me.imtxt_調書証明団体.HighlightText = True
    Me.imtxt_調書証明団体.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.imtxt_調書証明団体.Location = New System.Drawing.Point(456, 20)
    Me.imtxt_調書証明団体.MaxLength = 6
    Me.imtxt_調書証明団体.Name = "imtxt_調書証明団体"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_調書証明団体, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_調書証明団体}, New String() {"ShortcutClear"}))
    Me.imtxt_調書証明団体.Size = New System.Drawing.Size(49, 21)
    Me.imtxt_調書証明団体.TabIndex = 2
    '
    'imtxt_請求団体
    '
    Me.imtxt_請求団体.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_請求団体.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_請求団体.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_請求団体.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
    Me.imtxt_請求団体.Format = "9"
    Me.imtxt_請求団体.HighlightText = True
    Me.imtxt_請求団体.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.imtxt_請求団体.Location = New System.Drawing.Point(160, 20)
    Me.imtxt_請求団体.MaxLength = 6
    Me.imtxt_請求団体.Name = "imtxt_請求団体"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_請求団体, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求団体}, New String() {"ShortcutClear"}))
    Me.imtxt_請求団体.Size = New System.Drawing.Size(49, 21)
    Me.imtxt_請求団体.TabIndex = 1
    '
    'imtxt_団体名
    '
    Me.imtxt_団体名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_団体名.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_団体名.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_団体名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_団体名.Format = "Ｚ"
    Me.imtxt_団体名.HighlightText = True
    Me.imtxt_団体名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    Me.imtxt_団体名.Location = New System.Drawing.Point(160, 60)
    Me.imtxt_団体名.MaxLength = 25
    Me.imtxt_団体名.Name = "imtxt_団体名"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_団体名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団体名}, New String() {"ShortcutClear"}))
    Me.imtxt_団体名.Size = New System.Drawing.Size(365, 21)
    Me.imtxt_団体名.TabIndex = 4
    '
    'imnum_条例定員数
    '
    Me.imnum_条例定員数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.imnum_条例定員数.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imnum_条例定員数.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imnum_条例定員数.Fields.DecimalPart.MaxDigits = 0
    Me.imnum_条例定員数.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
    Me.imnum_条例定員数.Fields.IntegerPart.MaxDigits = 5
    Me.imnum_条例定員数.Fields.IntegerPart.MinDigits = 1
    Me.imnum_条例定員数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imnum_条例定員数.HighlightText = True
    Me.imnum_条例定員数.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.imnum_条例定員数.Location = New System.Drawing.Point(160, 108)
    Me.imnum_条例定員数.Name = "imnum_条例定員数"
    Me.GcShortcut1.SetShortcuts(Me.imnum_条例定員数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imnum_条例定員数}, New String() {"SetZero"}))
    Me.imnum_条例定員数.Size = New System.Drawing.Size(57, 21)
    Me.imnum_条例定員数.TabIndex = 6
    Me.imnum_条例定員数.ValueSign = GrapeCity.Win.Editors.ValueSignControl.NegativeSign
    '
    '_Label1_15
    '
    Me._Label1_15.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_15.Location = New System.Drawing.Point(336, 36)
    Me._Label1_15.Name = "_Label1_15"
    Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_15.Size = New System.Drawing.Size(121, 17)
    Me._Label1_15.TabIndex = 36
    Me._Label1_15.Text = "（調書証明団体）"
    Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_14
    '
    Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_14.Location = New System.Drawing.Point(40, 36)
    Me._Label1_14.Name = "_Label1_14"
    Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_14.Size = New System.Drawing.Size(121, 17)
    Me._Label1_14.TabIndex = 35
    Me._Label1_14.Text = "（請求団体）"
    Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_0
    '
    Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_0.Location = New System.Drawing.Point(16, 20)
    Me._Label1_0.Name = "_Label1_0"
    Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_0.Size = New System.Drawing.Size(137, 17)
    Me._Label1_0.TabIndex = 25
    Me._Label1_0.Text = "地方公共団体コード"
    Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_1
    '
    Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_1.Location = New System.Drawing.Point(312, 20)
    Me._Label1_1.Name = "_Label1_1"
    Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_1.Size = New System.Drawing.Size(137, 17)
    Me._Label1_1.TabIndex = 24
    Me._Label1_1.Text = "地方公共団体コード"
    Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_Label1_2
    '
    Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
    Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label1_2.Location = New System.Drawing.Point(64, 60)
    Me._Label1_2.Name = "_Label1_2"
    Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label1_2.Size = New System.Drawing.Size(89, 17)
    Me._Label1_2.TabIndex = 23
    Me._Label1_2.Text = "団体名"
    Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lbl_消防団
    '
    Me.lbl_消防団.BackColor = System.Drawing.SystemColors.Control
    Me.lbl_消防団.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbl_消防団.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl_消防団.Location = New System.Drawing.Point(64, 84)
    Me.lbl_消防団.Name = "lbl_消防団"
    Me.lbl_消防団.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_消防団.Size = New System.Drawing.Size(89, 17)
    Me.lbl_消防団.TabIndex = 22
    Me.lbl_消防団.Text = "消防団名"
    Me.lbl_消防団.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lbl_条例定員数
    '
    Me.lbl_条例定員数.BackColor = System.Drawing.SystemColors.Control
    Me.lbl_条例定員数.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbl_条例定員数.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl_条例定員数.Location = New System.Drawing.Point(64, 108)
    Me.lbl_条例定員数.Name = "lbl_条例定員数"
    Me.lbl_条例定員数.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_条例定員数.Size = New System.Drawing.Size(89, 17)
    Me.lbl_条例定員数.TabIndex = 21
    Me.lbl_条例定員数.Text = "条例定員数"
    Me.lbl_条例定員数.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lbl_整理番号
    '
    Me.lbl_整理番号.BackColor = System.Drawing.SystemColors.Control
    Me.lbl_整理番号.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbl_整理番号.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl_整理番号.Location = New System.Drawing.Point(72, 132)
    Me.lbl_整理番号.Name = "lbl_整理番号"
    Me.lbl_整理番号.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_整理番号.Size = New System.Drawing.Size(81, 17)
    Me.lbl_整理番号.TabIndex = 20
    Me.lbl_整理番号.Text = "整理番号"
    Me.lbl_整理番号.TextAlign = System.Drawing.ContentAlignment.TopRight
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
    Me.lbl_システム名.TabIndex = 37
    Me.lbl_システム名.Text = "新退職報償金システム"
    Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lbl_メッセージ
    '
    Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
    Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 490)
    Me.lbl_メッセージ.Name = "lbl_メッセージ"
    Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_メッセージ.Size = New System.Drawing.Size(725, 17)
    Me.lbl_メッセージ.TabIndex = 18
    Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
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
    Me.lbl_処理名.Size = New System.Drawing.Size(307, 17)
    Me.lbl_処理名.TabIndex = 17
    Me.lbl_処理名.Text = "6.1.1　消防団訂正"
    Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lbl_消防団名
    '
    Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
    Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
    Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lbl_消防団名.Location = New System.Drawing.Point(506, 0)
    Me.lbl_消防団名.Name = "lbl_消防団名"
    Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
    Me.lbl_消防団名.TabIndex = 16
    Me.lbl_消防団名.Text = "消防団名"
    Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'imtxt_請求団体電話番号
    '
    Me.imtxt_請求団体電話番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
    Me.imtxt_請求団体電話番号.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.imtxt_請求団体電話番号.DisabledBackColor = System.Drawing.SystemColors.Window
    Me.imtxt_請求団体電話番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
    Me.imtxt_請求団体電話番号.Format = "H"
    Me.imtxt_請求団体電話番号.HighlightText = True
    Me.imtxt_請求団体電話番号.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.imtxt_請求団体電話番号.Location = New System.Drawing.Point(158, 107)
    Me.imtxt_請求団体電話番号.MaxLength = 15
    Me.imtxt_請求団体電話番号.Name = "imtxt_請求団体電話番号"
    Me.GcShortcut1.SetShortcuts(Me.imtxt_請求団体電話番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求団体電話番号}, New String() {"ShortcutClear"}))
    Me.imtxt_請求団体電話番号.Size = New System.Drawing.Size(113, 21)
    Me.imtxt_請求団体電話番号.TabIndex = 43
    '
    'frm6011初期CD
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(723, 508)
    Me.Controls.Add(Me.GrpBx1)
    Me.Controls.Add(Me.cmd_次画面)
    Me.Controls.Add(Me.cmd_メインメニュー)
    Me.Controls.Add(Me.cmd_コードメニュー)
    Me.Controls.Add(Me.cmd_登録)
    Me.Controls.Add(Me.fra_請求書印字)
    Me.Controls.Add(Me.fra_団体情報)
    Me.Controls.Add(Me.lbl_システム名)
    Me.Controls.Add(Me.lbl_メッセージ)
    Me.Controls.Add(Me.lbl_処理名)
    Me.Controls.Add(Me.lbl_消防団名)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Location = New System.Drawing.Point(93, 217)
    Me.MaximizeBox = False
    Me.Name = "frm6011初期CD"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "新退職報償金システム"
    Me.fra_請求書印字.ResumeLayout(False)
    Me.fra_請求団体所在地.ResumeLayout(False)
    CType(Me.immsk_請求団体郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_請求団体住所2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_請求団体住所1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_請求団体名称, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.immsk_郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imtxt_所在地_1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imtxt_所在地_0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_責任者氏名, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_責任者役職, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_名称, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpBx1.ResumeLayout(False)
    CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_役職名, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fra_団体情報.ResumeLayout(False)
    CType(Me.imtxt_整理番号, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_消防団名, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_調書証明団体, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_請求団体, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_団体名, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imnum_条例定員数, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.imtxt_請求団体電話番号, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GrpBx1 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_請求団体所在地 As System.Windows.Forms.Button
	Public WithEvents imtxt_氏名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_役職名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents imtxt_請求団体電話番号 As GrapeCity.Win.Editors.GcTextBox
#End Region 
End Class
