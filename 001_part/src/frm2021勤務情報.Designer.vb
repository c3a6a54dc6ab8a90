<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2021勤務情報
	Inherits System.Windows.Forms.Form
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
	Public WithEvents chk_死亡 As System.Windows.Forms.CheckBox
	Public WithEvents cbo_退職事由 As System.Windows.Forms.ComboBox
	Public WithEvents _chk_状態_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chk_状態_0 As System.Windows.Forms.CheckBox
	Public WithEvents cbo_階級 As System.Windows.Forms.ComboBox
    Public WithEvents _imdte_勤務期間_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_勤務期間_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label1_15 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents Fra_基本 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_削除 As System.Windows.Forms.Button
	Public WithEvents cmd_仮登録 As System.Windows.Forms.Button
	Public WithEvents cbo_号 As System.Windows.Forms.ComboBox
	Public WithEvents cbo_続柄1 As System.Windows.Forms.ComboBox
    Public WithEvents imtxt_名前2 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_名前1 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents _Label1_17 As System.Windows.Forms.Label
	Public WithEvents _Label1_18 As System.Windows.Forms.Label
	Public WithEvents _Label1_20 As System.Windows.Forms.Label
	Public WithEvents Fra_死亡 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_戻る As System.Windows.Forms.Button
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField2 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2021勤務情報))
        Me.Fra_基本 = New System.Windows.Forms.GroupBox()
        Me.chk_死亡 = New System.Windows.Forms.CheckBox()
        Me.cbo_退職事由 = New System.Windows.Forms.ComboBox()
        Me._chk_状態_1 = New System.Windows.Forms.CheckBox()
        Me._chk_状態_0 = New System.Windows.Forms.CheckBox()
        Me.cbo_階級 = New System.Windows.Forms.ComboBox()
        Me._imdte_勤務期間_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_勤務期間_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label1_15 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.cmd_削除 = New System.Windows.Forms.Button()
        Me.cmd_仮登録 = New System.Windows.Forms.Button()
        Me.Fra_死亡 = New System.Windows.Forms.GroupBox()
        Me.cbo_号 = New System.Windows.Forms.ComboBox()
        Me.cbo_続柄1 = New System.Windows.Forms.ComboBox()
        Me.imtxt_名前2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_名前1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me._Label1_17 = New System.Windows.Forms.Label()
        Me._Label1_18 = New System.Windows.Forms.Label()
        Me._Label1_20 = New System.Windows.Forms.Label()
        Me.cmd_戻る = New System.Windows.Forms.Button()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.Fra_基本.SuspendLayout()
        CType(Me._imdte_勤務期間_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_勤務期間_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Fra_死亡.SuspendLayout()
        CType(Me.imtxt_名前2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_名前1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Fra_基本
        '
        Me.Fra_基本.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_基本.Controls.Add(Me.chk_死亡)
        Me.Fra_基本.Controls.Add(Me.cbo_退職事由)
        Me.Fra_基本.Controls.Add(Me._chk_状態_1)
        Me.Fra_基本.Controls.Add(Me._chk_状態_0)
        Me.Fra_基本.Controls.Add(Me.cbo_階級)
        Me.Fra_基本.Controls.Add(Me._imdte_勤務期間_1)
        Me.Fra_基本.Controls.Add(Me._imdte_勤務期間_0)
        Me.Fra_基本.Controls.Add(Me._Label1_15)
        Me.Fra_基本.Controls.Add(Me._Label1_11)
        Me.Fra_基本.Controls.Add(Me._Label1_10)
        Me.Fra_基本.Controls.Add(Me._Label1_9)
        Me.Fra_基本.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_基本.Location = New System.Drawing.Point(96, 24)
        Me.Fra_基本.Name = "Fra_基本"
        Me.Fra_基本.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_基本.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_基本.Size = New System.Drawing.Size(345, 137)
        Me.Fra_基本.TabIndex = 0
        Me.Fra_基本.TabStop = False
        '
        'chk_死亡
        '
        Me.chk_死亡.BackColor = System.Drawing.SystemColors.Control
        Me.chk_死亡.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_死亡.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_死亡.Location = New System.Drawing.Point(192, 64)
        Me.chk_死亡.Name = "chk_死亡"
        Me.chk_死亡.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_死亡.Size = New System.Drawing.Size(105, 17)
        Me.chk_死亡.TabIndex = 3
        Me.chk_死亡.Text = "死亡退職"
        Me.chk_死亡.UseVisualStyleBackColor = False
        '
        'cbo_退職事由
        '
        Me.cbo_退職事由.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_退職事由.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_退職事由.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_退職事由.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_退職事由.Location = New System.Drawing.Point(104, 112)
        Me.cbo_退職事由.Name = "cbo_退職事由"
        Me.cbo_退職事由.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_退職事由.Size = New System.Drawing.Size(207, 21)
        Me.cbo_退職事由.TabIndex = 6
        '
        '_chk_状態_1
        '
        Me._chk_状態_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk_状態_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_状態_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_状態_1.Location = New System.Drawing.Point(192, 40)
        Me._chk_状態_1.Name = "_chk_状態_1"
        Me._chk_状態_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_状態_1.Size = New System.Drawing.Size(73, 17)
        Me._chk_状態_1.TabIndex = 2
        Me._chk_状態_1.Text = "退　職"
        Me._chk_状態_1.UseVisualStyleBackColor = False
        '
        '_chk_状態_0
        '
        Me._chk_状態_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_状態_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_状態_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_状態_0.Location = New System.Drawing.Point(104, 40)
        Me._chk_状態_0.Name = "_chk_状態_0"
        Me._chk_状態_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_状態_0.Size = New System.Drawing.Size(73, 17)
        Me._chk_状態_0.TabIndex = 1
        Me._chk_状態_0.Text = "再入団"
        Me._chk_状態_0.UseVisualStyleBackColor = False
        '
        'cbo_階級
        '
        Me.cbo_階級.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_階級.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_階級.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_階級.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_階級.Location = New System.Drawing.Point(104, 16)
        Me.cbo_階級.Name = "cbo_階級"
        Me.cbo_階級.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_階級.Size = New System.Drawing.Size(207, 21)
        Me.cbo_階級.TabIndex = 0
        '
        '_imdte_勤務期間_1
        '
        Me._imdte_勤務期間_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_勤務期間_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_勤務期間_1.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.AbbreviateName1
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "/"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "/"
        DateDayDisplayField1.ShowLeadingZero = True
        Me._imdte_勤務期間_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1})
        Me._imdte_勤務期間_1.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.AbbreviateName1
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me._imdte_勤務期間_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me._imdte_勤務期間_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_勤務期間_1.HighlightText = GrapeCity.Win.Editors.HighlightText.AllField
        Me._imdte_勤務期間_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_勤務期間_1.Location = New System.Drawing.Point(192, 88)
        Me._imdte_勤務期間_1.Name = "_imdte_勤務期間_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_勤務期間_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_勤務期間_1, Me._imdte_勤務期間_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_勤務期間_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_勤務期間_1.TabIndex = 5
        Me._imdte_勤務期間_1.Value = Nothing
        '
        '_imdte_勤務期間_0
        '
        Me._imdte_勤務期間_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_勤務期間_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_勤務期間_0.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField2.Pattern = GrapeCity.Win.Editors.EraPattern.AbbreviateName1
        DateEraYearDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "/"
        DateMonthDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField4.Text = "/"
        DateDayDisplayField2.ShowLeadingZero = True
        Me._imdte_勤務期間_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField2, DateEraYearDisplayField2, DateLiteralDisplayField3, DateMonthDisplayField2, DateLiteralDisplayField4, DateDayDisplayField2})
        Me._imdte_勤務期間_0.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.AbbreviateName1
        DateLiteralField3.Text = "/"
        DateLiteralField4.Text = "/"
        Me._imdte_勤務期間_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
        Me._imdte_勤務期間_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_勤務期間_0.HighlightText = GrapeCity.Win.Editors.HighlightText.AllField
        Me._imdte_勤務期間_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_勤務期間_0.Location = New System.Drawing.Point(104, 88)
        Me._imdte_勤務期間_0.Name = "_imdte_勤務期間_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_勤務期間_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_勤務期間_0, Me._imdte_勤務期間_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_勤務期間_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_勤務期間_0.TabIndex = 4
        Me._imdte_勤務期間_0.Value = Nothing
        '
        '_Label1_15
        '
        Me._Label1_15.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(28, 112)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(69, 17)
        Me._Label1_15.TabIndex = 27
        Me._Label1_15.Text = "退職事由"
        Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(176, 88)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(17, 17)
        Me._Label1_11.TabIndex = 26
        Me._Label1_11.Text = "～"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(28, 88)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(69, 17)
        Me._Label1_10.TabIndex = 25
        Me._Label1_10.Text = "勤務期間"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(40, 16)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(57, 17)
        Me._Label1_9.TabIndex = 24
        Me._Label1_9.Text = "階　級"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmd_削除
        '
        Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
        Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_削除.Location = New System.Drawing.Point(104, 288)
        Me.cmd_削除.Name = "cmd_削除"
        Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_削除.TabIndex = 12
        Me.cmd_削除.Text = "削　除"
        Me.cmd_削除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_削除.UseVisualStyleBackColor = False
        '
        'cmd_仮登録
        '
        Me.cmd_仮登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_仮登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_仮登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_仮登録.Image = CType(resources.GetObject("cmd_仮登録.Image"), System.Drawing.Image)
        Me.cmd_仮登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_仮登録.Location = New System.Drawing.Point(8, 288)
        Me.cmd_仮登録.Name = "cmd_仮登録"
        Me.cmd_仮登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_仮登録.Size = New System.Drawing.Size(89, 57)
        Me.cmd_仮登録.TabIndex = 11
        Me.cmd_仮登録.Text = "仮登録"
        Me.cmd_仮登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_仮登録.UseVisualStyleBackColor = False
        '
        'Fra_死亡
        '
        Me.Fra_死亡.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_死亡.Controls.Add(Me.cbo_号)
        Me.Fra_死亡.Controls.Add(Me.cbo_続柄1)
        Me.Fra_死亡.Controls.Add(Me.imtxt_名前2)
        Me.Fra_死亡.Controls.Add(Me.imtxt_名前1)
        Me.Fra_死亡.Controls.Add(Me._Label1_0)
        Me.Fra_死亡.Controls.Add(Me._Label1_12)
        Me.Fra_死亡.Controls.Add(Me._Label1_17)
        Me.Fra_死亡.Controls.Add(Me._Label1_18)
        Me.Fra_死亡.Controls.Add(Me._Label1_20)
        Me.Fra_死亡.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_死亡.Location = New System.Drawing.Point(96, 168)
        Me.Fra_死亡.Name = "Fra_死亡"
        Me.Fra_死亡.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_死亡.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_死亡.Size = New System.Drawing.Size(345, 105)
        Me.Fra_死亡.TabIndex = 7
        Me.Fra_死亡.TabStop = False
        Me.Fra_死亡.Text = "死亡退職情報"
        '
        'cbo_号
        '
        Me.cbo_号.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_号.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_号.Location = New System.Drawing.Point(80, 24)
        Me.cbo_号.Name = "cbo_号"
        Me.cbo_号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_号.Size = New System.Drawing.Size(33, 21)
        Me.cbo_号.TabIndex = 7
        '
        'cbo_続柄1
        '
        Me.cbo_続柄1.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_続柄1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_続柄1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_続柄1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_続柄1.Location = New System.Drawing.Point(80, 48)
        Me.cbo_続柄1.Name = "cbo_続柄1"
        Me.cbo_続柄1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_続柄1.Size = New System.Drawing.Size(105, 21)
        Me.cbo_続柄1.TabIndex = 8
        '
        'imtxt_名前2
        '
        Me.imtxt_名前2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_名前2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_名前2.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_名前2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_名前2.Format = "Ｚ"
        Me.imtxt_名前2.HighlightText = True
        Me.imtxt_名前2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_名前2.Location = New System.Drawing.Point(240, 72)
        Me.imtxt_名前2.MaxLength = 5
        Me.imtxt_名前2.Name = "imtxt_名前2"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_名前2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_名前2}, New String() {"ShortcutClear"}))
        Me.imtxt_名前2.Size = New System.Drawing.Size(89, 21)
        Me.imtxt_名前2.TabIndex = 10
        '
        'imtxt_名前1
        '
        Me.imtxt_名前1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_名前1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_名前1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_名前1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_名前1.Format = "Ｚ"
        Me.imtxt_名前1.HighlightText = True
        Me.imtxt_名前1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_名前1.Location = New System.Drawing.Point(80, 72)
        Me.imtxt_名前1.MaxLength = 5
        Me.imtxt_名前1.Name = "imtxt_名前1"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_名前1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_名前1}, New String() {"ShortcutClear"}))
        Me.imtxt_名前1.Size = New System.Drawing.Size(89, 21)
        Me.imtxt_名前1.TabIndex = 9
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(16, 24)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(57, 17)
        Me._Label1_0.TabIndex = 22
        Me._Label1_0.Text = "5条1項"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(120, 24)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(93, 17)
        Me._Label1_12.TabIndex = 21
        Me._Label1_12.Text = "号該当"
        '
        '_Label1_17
        '
        Me._Label1_17.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_17.Location = New System.Drawing.Point(32, 48)
        Me._Label1_17.Name = "_Label1_17"
        Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_17.Size = New System.Drawing.Size(41, 17)
        Me._Label1_17.TabIndex = 20
        Me._Label1_17.Text = "続柄"
        Me._Label1_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_18
        '
        Me._Label1_18.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_18.Location = New System.Drawing.Point(16, 72)
        Me._Label1_18.Name = "_Label1_18"
        Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_18.Size = New System.Drawing.Size(57, 17)
        Me._Label1_18.TabIndex = 19
        Me._Label1_18.Text = "名前１"
        Me._Label1_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_20
        '
        Me._Label1_20.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_20.Location = New System.Drawing.Point(176, 72)
        Me._Label1_20.Name = "_Label1_20"
        Me._Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_20.Size = New System.Drawing.Size(57, 17)
        Me._Label1_20.TabIndex = 18
        Me._Label1_20.Text = "名前２"
        Me._Label1_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmd_戻る
        '
        Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
        Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_戻る.Location = New System.Drawing.Point(424, 288)
        Me.cmd_戻る.Name = "cmd_戻る"
        Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
        Me.cmd_戻る.TabIndex = 13
        Me.cmd_戻る.Text = "戻　る"
        Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_戻る.UseVisualStyleBackColor = False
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
        Me.lbl_メッセージ.TabIndex = 16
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
        Me.lbl_処理名.TabIndex = 15
        Me.lbl_処理名.Text = "2.2.1　勤務情報"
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
        Me.lbl_消防団名.TabIndex = 14
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm2021勤務情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.Fra_基本)
        Me.Controls.Add(Me.cmd_削除)
        Me.Controls.Add(Me.cmd_仮登録)
        Me.Controls.Add(Me.Fra_死亡)
        Me.Controls.Add(Me.cmd_戻る)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(154, 131)
        Me.MaximizeBox = False
        Me.Name = "frm2021勤務情報"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.Fra_基本.ResumeLayout(False)
        CType(Me._imdte_勤務期間_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_勤務期間_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fra_死亡.ResumeLayout(False)
        CType(Me.imtxt_名前2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_名前1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
