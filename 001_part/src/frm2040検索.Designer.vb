<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2040検索
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

	'フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	Public WithEvents _opt_状態_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opt_状態_0 As System.Windows.Forms.RadioButton
	Public WithEvents _opt_状態_2 As System.Windows.Forms.RadioButton
	Public WithEvents _chk_検索_5 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_検索_6 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_検索_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_検索_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_検索_1 As System.Windows.Forms.CheckBox
	Public WithEvents cbo_所属 As System.Windows.Forms.ComboBox
	Public WithEvents _chk_検索_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_検索_4 As System.Windows.Forms.CheckBox
	Public WithEvents imtxt_メモ As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_団員番号_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_カナ As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_団員番号_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imdte_退職年月日_1 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents _imdte_退職年月日_0 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents lbl_退職年月日 As System.Windows.Forms.Label
	Public WithEvents lbl_団員番号 As System.Windows.Forms.Label
	Public WithEvents Fra_検索条件 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_クリア As System.Windows.Forms.Button
	Public WithEvents cmd_戻る As System.Windows.Forms.Button
	Public WithEvents cmd_選択 As System.Windows.Forms.Button
	Public WithEvents cmd_検索 As System.Windows.Forms.Button
	Public WithEvents pfgrd_検索 As clsGrid.DataGridViewEx
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_システム名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField4 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField6 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField7 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField8 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField10 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField12 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField13 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField14 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField15 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField16 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField17 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField18 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField19 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField20 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField21 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField22 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField23 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField24 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2040検索))
        Me.Fra_検索条件 = New System.Windows.Forms.GroupBox()
        Me._opt_状態_1 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_0 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_2 = New System.Windows.Forms.RadioButton()
        Me._chk_検索_5 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_6 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_0 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_2 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_1 = New System.Windows.Forms.CheckBox()
        Me.cbo_所属 = New System.Windows.Forms.ComboBox()
        Me._chk_検索_3 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_4 = New System.Windows.Forms.CheckBox()
        Me.imtxt_メモ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_団員番号_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_カナ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_団員番号_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imdte_退職年月日_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_退職年月日_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.lbl_退職年月日 = New System.Windows.Forms.Label()
        Me.lbl_団員番号 = New System.Windows.Forms.Label()
        Me.cmd_クリア = New System.Windows.Forms.Button()
        Me.cmd_戻る = New System.Windows.Forms.Button()
        Me.cmd_選択 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me.pfgrd_検索 = New clsGrid.DataGridViewEx()
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カナ氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所属 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.Fra_検索条件.SuspendLayout()
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfgrd_検索, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Fra_検索条件
        '
        Me.Fra_検索条件.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_1)
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_0)
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_2)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_5)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_6)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_0)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_2)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_1)
        Me.Fra_検索条件.Controls.Add(Me.cbo_所属)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_3)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_4)
        Me.Fra_検索条件.Controls.Add(Me.imtxt_メモ)
        Me.Fra_検索条件.Controls.Add(Me._imtxt_団員番号_1)
        Me.Fra_検索条件.Controls.Add(Me.imtxt_カナ)
        Me.Fra_検索条件.Controls.Add(Me._imtxt_団員番号_0)
        Me.Fra_検索条件.Controls.Add(Me._imdte_退職年月日_1)
        Me.Fra_検索条件.Controls.Add(Me._imdte_退職年月日_0)
        Me.Fra_検索条件.Controls.Add(Me.lbl_退職年月日)
        Me.Fra_検索条件.Controls.Add(Me.lbl_団員番号)
        Me.Fra_検索条件.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_検索条件.Location = New System.Drawing.Point(12, 24)
        Me.Fra_検索条件.Name = "Fra_検索条件"
        Me.Fra_検索条件.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_検索条件.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_検索条件.Size = New System.Drawing.Size(875, 137)
        Me.Fra_検索条件.TabIndex = 0
        Me.Fra_検索条件.TabStop = False
        '
        '_opt_状態_1
        '
        Me._opt_状態_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_1.Location = New System.Drawing.Point(100, 16)
        Me._opt_状態_1.Name = "_opt_状態_1"
        Me._opt_状態_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_1.Size = New System.Drawing.Size(78, 18)
        Me._opt_状態_1.TabIndex = 1
        Me._opt_状態_1.TabStop = True
        Me._opt_状態_1.Text = "退職者"
        Me._opt_状態_1.UseVisualStyleBackColor = False
        '
        '_opt_状態_0
        '
        Me._opt_状態_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_0.Location = New System.Drawing.Point(20, 16)
        Me._opt_状態_0.Name = "_opt_状態_0"
        Me._opt_状態_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_0.Size = New System.Drawing.Size(73, 18)
        Me._opt_状態_0.TabIndex = 0
        Me._opt_状態_0.TabStop = True
        Me._opt_状態_0.Text = "在職者"
        Me._opt_状態_0.UseVisualStyleBackColor = False
        '
        '_opt_状態_2
        '
        Me._opt_状態_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_2.Checked = True
        Me._opt_状態_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_2.Location = New System.Drawing.Point(184, 16)
        Me._opt_状態_2.Name = "_opt_状態_2"
        Me._opt_状態_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_2.Size = New System.Drawing.Size(105, 18)
        Me._opt_状態_2.TabIndex = 2
        Me._opt_状態_2.TabStop = True
        Me._opt_状態_2.Text = "全て出力"
        Me._opt_状態_2.UseVisualStyleBackColor = False
        '
        '_chk_検索_5
        '
        Me._chk_検索_5.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_5.Location = New System.Drawing.Point(20, 112)
        Me._chk_検索_5.Name = "_chk_検索_5"
        Me._chk_検索_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_5.Size = New System.Drawing.Size(97, 17)
        Me._chk_検索_5.TabIndex = 13
        Me._chk_検索_5.Text = "退職年月日"
        Me._chk_検索_5.UseVisualStyleBackColor = False
        '
        '_chk_検索_6
        '
        Me._chk_検索_6.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_6.Location = New System.Drawing.Point(505, 116)
        Me._chk_検索_6.Name = "_chk_検索_6"
        Me._chk_検索_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_6.Size = New System.Drawing.Size(97, 17)
        Me._chk_検索_6.TabIndex = 16
        Me._chk_検索_6.Text = "除算期間中"
        Me._chk_検索_6.UseVisualStyleBackColor = False
        '
        '_chk_検索_0
        '
        Me._chk_検索_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_0.Location = New System.Drawing.Point(20, 40)
        Me._chk_検索_0.Name = "_chk_検索_0"
        Me._chk_検索_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_0.Size = New System.Drawing.Size(89, 17)
        Me._chk_検索_0.TabIndex = 3
        Me._chk_検索_0.Text = "団員番号"
        Me._chk_検索_0.UseVisualStyleBackColor = False
        '
        '_chk_検索_2
        '
        Me._chk_検索_2.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_2.Location = New System.Drawing.Point(20, 64)
        Me._chk_検索_2.Name = "_chk_検索_2"
        Me._chk_検索_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_2.Size = New System.Drawing.Size(90, 17)
        Me._chk_検索_2.TabIndex = 8
        Me._chk_検索_2.Text = "カナ氏名"
        Me._chk_検索_2.UseVisualStyleBackColor = False
        '
        '_chk_検索_1
        '
        Me._chk_検索_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_1.Location = New System.Drawing.Point(505, 44)
        Me._chk_検索_1.Name = "_chk_検索_1"
        Me._chk_検索_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_1.Size = New System.Drawing.Size(80, 17)
        Me._chk_検索_1.TabIndex = 6
        Me._chk_検索_1.Text = "所  属"
        Me._chk_検索_1.UseVisualStyleBackColor = False
        '
        'cbo_所属
        '
        Me.cbo_所属.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_所属.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_所属.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_所属.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_所属.Location = New System.Drawing.Point(602, 44)
        Me.cbo_所属.Name = "cbo_所属"
        Me.cbo_所属.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_所属.Size = New System.Drawing.Size(230, 21)
        Me.cbo_所属.TabIndex = 7
        '
        '_chk_検索_3
        '
        Me._chk_検索_3.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_3.Location = New System.Drawing.Point(505, 68)
        Me._chk_検索_3.Name = "_chk_検索_3"
        Me._chk_検索_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_3.Size = New System.Drawing.Size(201, 17)
        Me._chk_検索_3.TabIndex = 10
        Me._chk_検索_3.Text = "退職報償金請求済・未支給"
        Me._chk_検索_3.UseVisualStyleBackColor = False
        '
        '_chk_検索_4
        '
        Me._chk_検索_4.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_4.Location = New System.Drawing.Point(20, 88)
        Me._chk_検索_4.Name = "_chk_検索_4"
        Me._chk_検索_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_4.Size = New System.Drawing.Size(73, 17)
        Me._chk_検索_4.TabIndex = 11
        Me._chk_検索_4.Text = "メ  モ"
        Me._chk_検索_4.UseVisualStyleBackColor = False
        '
        'imtxt_メモ
        '
        Me.imtxt_メモ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_メモ.Format = "ＺH"
        Me.imtxt_メモ.HighlightText = True
        Me.imtxt_メモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ.Location = New System.Drawing.Point(116, 88)
        Me.imtxt_メモ.MaxLength = 30
        Me.imtxt_メモ.Name = "imtxt_メモ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, System.Windows.Forms.Keys()), New Object() {Me.imtxt_メモ}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ.TabIndex = 12
        '
        '_imtxt_団員番号_1
        '
        Me._imtxt_団員番号_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Disable
        Me._imtxt_団員番号_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_団員番号_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_団員番号_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_団員番号_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_団員番号_1.Format = "9"
        Me._imtxt_団員番号_1.HighlightText = True
        Me._imtxt_団員番号_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_団員番号_1.Location = New System.Drawing.Point(180, 40)
        Me._imtxt_団員番号_1.MaxLength = 6
        Me._imtxt_団員番号_1.Name = "_imtxt_団員番号_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_1, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, System.Windows.Forms.Keys()), New Object() {Me._imtxt_団員番号_1}, New String() {"ShortcutClear"}))
        Me._imtxt_団員番号_1.Size = New System.Drawing.Size(49, 21)
        Me._imtxt_団員番号_1.TabIndex = 5
        '
        'imtxt_カナ
        '
        Me.imtxt_カナ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_カナ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_カナ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_カナ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_カナ.Format = "H"
        Me.imtxt_カナ.HighlightText = True
        Me.imtxt_カナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.imtxt_カナ.Location = New System.Drawing.Point(116, 64)
        Me.imtxt_カナ.MaxLength = 25
        Me.imtxt_カナ.Name = "imtxt_カナ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_カナ, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, System.Windows.Forms.Keys()), New Object() {Me.imtxt_カナ}, New String() {"ShortcutClear"}))
        Me.imtxt_カナ.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_カナ.TabIndex = 9
        '
        '_imtxt_団員番号_0
        '
        Me._imtxt_団員番号_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.Disable
        Me._imtxt_団員番号_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_団員番号_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_団員番号_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_団員番号_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_団員番号_0.Format = "9"
        Me._imtxt_団員番号_0.HighlightText = True
        Me._imtxt_団員番号_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_団員番号_0.Location = New System.Drawing.Point(116, 40)
        Me._imtxt_団員番号_0.MaxLength = 6
        Me._imtxt_団員番号_0.Name = "_imtxt_団員番号_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_0, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, System.Windows.Forms.Keys()), New Object() {Me._imtxt_団員番号_0}, New String() {"ShortcutClear"}))
        Me._imtxt_団員番号_0.Size = New System.Drawing.Size(49, 21)
        Me._imtxt_団員番号_0.TabIndex = 4
        '
        '_imdte_退職年月日_1
        '
        Me._imdte_退職年月日_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imdte_退職年月日_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年月日_1.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateEraYearDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "/"
        DateMonthDisplayField4.ShowLeadingZero = True
        DateLiteralDisplayField5.Text = "/"
        DateDayDisplayField6.ShowLeadingZero = True
        Me._imdte_退職年月日_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField2, DateLiteralDisplayField3, DateMonthDisplayField4, DateLiteralDisplayField5, DateDayDisplayField6})
        Me._imdte_退職年月日_1.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField7.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateLiteralField9.Text = "/"
        DateLiteralField11.Text = "/"
        Me._imdte_退職年月日_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField7, DateEraYearField8, DateLiteralField9, DateMonthField10, DateLiteralField11, DateDayField12})
        Me._imdte_退職年月日_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imdte_退職年月日_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年月日_1.Location = New System.Drawing.Point(209, 112)
        Me._imdte_退職年月日_1.Name = "_imdte_退職年月日_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_1, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, System.Windows.Forms.Keys()), New Object() {Me._imdte_退職年月日_1, Me._imdte_退職年月日_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_1.TabIndex = 15
        Me._imdte_退職年月日_1.Value = Nothing
        '
        '_imdte_退職年月日_0
        '
        Me._imdte_退職年月日_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imdte_退職年月日_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年月日_0.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField13.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateEraYearDisplayField14.ShowLeadingZero = True
        DateLiteralDisplayField15.Text = "/"
        DateMonthDisplayField16.ShowLeadingZero = True
        DateLiteralDisplayField17.Text = "/"
        DateDayDisplayField18.ShowLeadingZero = True
        Me._imdte_退職年月日_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField13, DateEraYearDisplayField14, DateLiteralDisplayField15, DateMonthDisplayField16, DateLiteralDisplayField17, DateDayDisplayField18})
        Me._imdte_退職年月日_0.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField19.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateLiteralField21.Text = "/"
        DateLiteralField23.Text = "/"
        Me._imdte_退職年月日_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField19, DateEraYearField20, DateLiteralField21, DateMonthField22, DateLiteralField23, DateDayField24})
        Me._imdte_退職年月日_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imdte_退職年月日_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年月日_0.Location = New System.Drawing.Point(116, 112)
        Me._imdte_退職年月日_0.Name = "_imdte_退職年月日_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_0, New GrapeCity.Win.Editors.ShortcutCollection(CType(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, System.Windows.Forms.Keys()), New Object() {Me._imdte_退職年月日_0, Me._imdte_退職年月日_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_0.TabIndex = 14
        Me._imdte_退職年月日_0.Value = Nothing
        '
        'lbl_退職年月日
        '
        Me.lbl_退職年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_退職年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_退職年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_退職年月日.Location = New System.Drawing.Point(188, 116)
        Me.lbl_退職年月日.Name = "lbl_退職年月日"
        Me.lbl_退職年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_退職年月日.Size = New System.Drawing.Size(17, 17)
        Me.lbl_退職年月日.TabIndex = 27
        Me.lbl_退職年月日.Text = "～"
        Me.lbl_退職年月日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_団員番号
        '
        Me.lbl_団員番号.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_団員番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_団員番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_団員番号.Location = New System.Drawing.Point(164, 44)
        Me.lbl_団員番号.Name = "lbl_団員番号"
        Me.lbl_団員番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_団員番号.Size = New System.Drawing.Size(17, 17)
        Me.lbl_団員番号.TabIndex = 26
        Me.lbl_団員番号.Text = "～"
        '
        'cmd_クリア
        '
        Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
        Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_クリア.Location = New System.Drawing.Point(12, 611)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 20
        Me.cmd_クリア.Text = "クリア"
        Me.cmd_クリア.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_クリア.UseVisualStyleBackColor = False
        '
        'cmd_戻る
        '
        Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
        Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_戻る.Location = New System.Drawing.Point(893, 611)
        Me.cmd_戻る.Name = "cmd_戻る"
        Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
        Me.cmd_戻る.TabIndex = 21
        Me.cmd_戻る.Text = "戻　る"
        Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_戻る.UseVisualStyleBackColor = False
        '
        'cmd_選択
        '
        Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
        Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_選択.Location = New System.Drawing.Point(893, 168)
        Me.cmd_選択.Name = "cmd_選択"
        Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_選択.TabIndex = 19
        Me.cmd_選択.Text = "選　択"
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
        Me.cmd_検索.Location = New System.Drawing.Point(893, 105)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 17
        Me.cmd_検索.Text = "検　索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        'pfgrd_検索
        '
        Me.pfgrd_検索.AllowUserToAddRows = False
        Me.pfgrd_検索.AllowUserToDeleteRows = False
        Me.pfgrd_検索.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_検索.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_検索.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_検索.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.団員番号, Me.氏名, Me.カナ氏名, Me.所属, Me.メモ, Me.内部番号})
        Me.pfgrd_検索.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_検索.Location = New System.Drawing.Point(12, 168)
        Me.pfgrd_検索.MultiSelect = False
        Me.pfgrd_検索.Name = "pfgrd_検索"
        Me.pfgrd_検索.ReadOnly = True
        Me.pfgrd_検索.RowHeadersVisible = False
        Me.pfgrd_検索.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_検索.RowTemplate.Height = 21
        Me.pfgrd_検索.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_検索.Size = New System.Drawing.Size(875, 437)
        Me.pfgrd_検索.StandardTab = True
        Me.pfgrd_検索.TabIndex = 18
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
        Me.氏名.Width = 180
        '
        'カナ氏名
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.カナ氏名.DefaultCellStyle = DataGridViewCellStyle4
        Me.カナ氏名.HeaderText = "カナ氏名"
        Me.カナ氏名.Name = "カナ氏名"
        Me.カナ氏名.ReadOnly = True
        Me.カナ氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.カナ氏名.Width = 180
        '
        '所属
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.所属.DefaultCellStyle = DataGridViewCellStyle5
        Me.所属.HeaderText = "所　属"
        Me.所属.Name = "所属"
        Me.所属.ReadOnly = True
        Me.所属.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属.Width = 180
        '
        'メモ
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.メモ.DefaultCellStyle = DataGridViewCellStyle6
        Me.メモ.HeaderText = "メ　モ"
        Me.メモ.Name = "メモ"
        Me.メモ.ReadOnly = True
        Me.メモ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.メモ.Width = 245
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
        Me.lbl_メッセージ.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 671)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(994, 17)
        Me.lbl_メッセージ.TabIndex = 25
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
        Me.lbl_処理名.Size = New System.Drawing.Size(576, 17)
        Me.lbl_処理名.TabIndex = 24
        Me.lbl_処理名.Text = "2.4　検索"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_システム名.TabIndex = 23
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_消防団名
        '
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(775, 0)
        Me.lbl_消防団名.Name = "lbl_消防団名"
        Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
        Me.lbl_消防団名.TabIndex = 22
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm2040検索
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me.Fra_検索条件)
        Me.Controls.Add(Me.cmd_クリア)
        Me.Controls.Add(Me.cmd_戻る)
        Me.Controls.Add(Me.cmd_選択)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.pfgrd_検索)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(103, 171)
        Me.MaximizeBox = False
        Me.Name = "frm2040検索"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.Fra_検索条件.ResumeLayout(False)
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pfgrd_検索, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
	Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents カナ氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 所属 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メモ As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
