' 2.2.3 支給情報: the payment-period dialog that frm2020階級情報 opens (its payment buttons), laid out like
' its siblings frm2021勤務情報 and frm2022除算情報. Written for this build from its callers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2023支給情報
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'このフォームは、Windowsフォームデザイナで必要です。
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2023支給情報))
		Me.Fra_退職 = New System.Windows.Forms.GroupBox
		Me.Fra_請求 = New System.Windows.Forms.GroupBox
		Me.Fra_支給 = New System.Windows.Forms.GroupBox
		Me.cbo_退職期間 = New System.Windows.Forms.ComboBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._imdte_請求作業日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me.cbo_請求基礎階級 = New System.Windows.Forms.ComboBox
		Me.imtxt_請求年数 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_請求月数 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_請求金額 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._imdte_支給年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me.cbo_支給基礎階級 = New System.Windows.Forms.ComboBox
		Me.imtxt_支給年数 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_支給月数 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_支給金額 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_12 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me.cmd_仮登録 = New System.Windows.Forms.Button
		Me.cmd_削除 = New System.Windows.Forms.Button
		Me.cmd_戻る = New System.Windows.Forms.Button
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		Me.Fra_退職.SuspendLayout()
		Me.Fra_請求.SuspendLayout()
		Me.Fra_支給.SuspendLayout()
		CType(Me._imdte_請求作業日, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_請求年数, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_請求月数, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_請求金額, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._imdte_支給年月日, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_支給年数, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_支給月数, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_支給金額, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Fra_退職
		'
		Me.Fra_退職.Controls.Add(Me.cbo_退職期間)
		Me.Fra_退職.Controls.Add(Me._Label1_0)
		Me.Fra_退職.BackColor = System.Drawing.SystemColors.Control
		Me.Fra_退職.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Fra_退職.Location = New System.Drawing.Point(8, 24)
		Me.Fra_退職.Name = "Fra_退職"
		Me.Fra_退職.Size = New System.Drawing.Size(505, 52)
		Me.Fra_退職.TabIndex = 0
		Me.Fra_退職.TabStop = False
		Me.Fra_退職.Text = ""
		'
		'Fra_請求
		'
		Me.Fra_請求.Controls.Add(Me._imdte_請求作業日)
		Me.Fra_請求.Controls.Add(Me.cbo_請求基礎階級)
		Me.Fra_請求.Controls.Add(Me.imtxt_請求年数)
		Me.Fra_請求.Controls.Add(Me.imtxt_請求月数)
		Me.Fra_請求.Controls.Add(Me.imtxt_請求金額)
		Me.Fra_請求.Controls.Add(Me._Label1_2)
		Me.Fra_請求.Controls.Add(Me._Label1_3)
		Me.Fra_請求.Controls.Add(Me._Label1_4)
		Me.Fra_請求.Controls.Add(Me._Label1_5)
		Me.Fra_請求.Controls.Add(Me._Label1_6)
		Me.Fra_請求.Controls.Add(Me._Label1_7)
		Me.Fra_請求.BackColor = System.Drawing.SystemColors.Control
		Me.Fra_請求.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Fra_請求.Location = New System.Drawing.Point(8, 80)
		Me.Fra_請求.Name = "Fra_請求"
		Me.Fra_請求.Size = New System.Drawing.Size(249, 133)
		Me.Fra_請求.TabIndex = 1
		Me.Fra_請求.TabStop = False
		Me.Fra_請求.Text = "請求"
		'
		'Fra_支給
		'
		Me.Fra_支給.Controls.Add(Me._imdte_支給年月日)
		Me.Fra_支給.Controls.Add(Me.cbo_支給基礎階級)
		Me.Fra_支給.Controls.Add(Me.imtxt_支給年数)
		Me.Fra_支給.Controls.Add(Me.imtxt_支給月数)
		Me.Fra_支給.Controls.Add(Me.imtxt_支給金額)
		Me.Fra_支給.Controls.Add(Me._Label1_8)
		Me.Fra_支給.Controls.Add(Me._Label1_9)
		Me.Fra_支給.Controls.Add(Me._Label1_10)
		Me.Fra_支給.Controls.Add(Me._Label1_11)
		Me.Fra_支給.Controls.Add(Me._Label1_12)
		Me.Fra_支給.Controls.Add(Me._Label1_13)
		Me.Fra_支給.BackColor = System.Drawing.SystemColors.Control
		Me.Fra_支給.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Fra_支給.Location = New System.Drawing.Point(264, 80)
		Me.Fra_支給.Name = "Fra_支給"
		Me.Fra_支給.Size = New System.Drawing.Size(249, 133)
		Me.Fra_支給.TabIndex = 2
		Me.Fra_支給.TabStop = False
		Me.Fra_支給.Text = "支給"
		'
		'cbo_退職期間
		'
		Me.cbo_退職期間.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_退職期間.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_退職期間.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_退職期間.Location = New System.Drawing.Point(112, 20)
		Me.cbo_退職期間.Name = "cbo_退職期間"
		Me.cbo_退職期間.Size = New System.Drawing.Size(281, 21)
		Me.cbo_退職期間.TabIndex = 0
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(16, 23)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.Size = New System.Drawing.Size(89, 17)
		Me._Label1_0.TabIndex = 10
		Me._Label1_0.Text = "退職期間"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_imdte_請求作業日
		'
		Me._imdte_請求作業日.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me._imdte_請求作業日.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imdte_請求作業日.DisabledBackColor = System.Drawing.SystemColors.Window
		Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
		DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
		DateEraYearField1.ShowLeadingZero = True
		Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField1.Text = "/"
		Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
		DateMonthField1.ShowLeadingZero = True
		Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField2.Text = "/"
		Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
		DateDayField1.ShowLeadingZero = True
		Me._imdte_請求作業日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
		Me._imdte_請求作業日.EditMode = GrapeCity.Win.Editors.EditMode.InsertDelete
		Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
		DateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
		Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField3.Text = "/"
		Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
		Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField4.Text = "/"
		Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
		Me._imdte_請求作業日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
		Me._imdte_請求作業日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me._imdte_請求作業日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
		Me._imdte_請求作業日.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.GcShortcut1.SetShortcuts(Me._imdte_請求作業日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_請求作業日, Me._imdte_請求作業日}, New String() {"ShortcutClear", "SetNow"}))
		Me._imdte_請求作業日.Value = Nothing
		Me._imdte_請求作業日.Location = New System.Drawing.Point(112, 20)
		Me._imdte_請求作業日.Name = "_imdte_請求作業日"
		Me._imdte_請求作業日.Size = New System.Drawing.Size(89, 21)
		Me._imdte_請求作業日.TabIndex = 0
		'
		'cbo_請求基礎階級
		'
		Me.cbo_請求基礎階級.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_請求基礎階級.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_請求基礎階級.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_請求基礎階級.Location = New System.Drawing.Point(112, 46)
		Me.cbo_請求基礎階級.Name = "cbo_請求基礎階級"
		Me.cbo_請求基礎階級.Size = New System.Drawing.Size(121, 21)
		Me.cbo_請求基礎階級.TabIndex = 1
		'
		'imtxt_請求年数
		'
		Me.imtxt_請求年数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_請求年数.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_請求年数.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_請求年数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_請求年数.Format = "9"
		Me.imtxt_請求年数.HighlightText = True
		Me.imtxt_請求年数.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_請求年数.MaxLength = 2
		Me.GcShortcut1.SetShortcuts(Me.imtxt_請求年数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求年数}, New String() {"ShortcutClear"}))
		Me.imtxt_請求年数.Location = New System.Drawing.Point(112, 72)
		Me.imtxt_請求年数.Name = "imtxt_請求年数"
		Me.imtxt_請求年数.Size = New System.Drawing.Size(33, 21)
		Me.imtxt_請求年数.TabIndex = 2
		'
		'imtxt_請求月数
		'
		Me.imtxt_請求月数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_請求月数.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_請求月数.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_請求月数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_請求月数.Format = "9"
		Me.imtxt_請求月数.HighlightText = True
		Me.imtxt_請求月数.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_請求月数.MaxLength = 2
		Me.GcShortcut1.SetShortcuts(Me.imtxt_請求月数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求月数}, New String() {"ShortcutClear"}))
		Me.imtxt_請求月数.Location = New System.Drawing.Point(168, 72)
		Me.imtxt_請求月数.Name = "imtxt_請求月数"
		Me.imtxt_請求月数.Size = New System.Drawing.Size(33, 21)
		Me.imtxt_請求月数.TabIndex = 3
		'
		'imtxt_請求金額
		'
		Me.imtxt_請求金額.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_請求金額.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_請求金額.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_請求金額.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_請求金額.Format = "9"
		Me.imtxt_請求金額.HighlightText = True
		Me.imtxt_請求金額.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_請求金額.MaxLength = 9
		Me.GcShortcut1.SetShortcuts(Me.imtxt_請求金額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_請求金額}, New String() {"ShortcutClear"}))
		Me.imtxt_請求金額.Location = New System.Drawing.Point(112, 98)
		Me.imtxt_請求金額.Name = "imtxt_請求金額"
		Me.imtxt_請求金額.Size = New System.Drawing.Size(89, 21)
		Me.imtxt_請求金額.TabIndex = 4
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(8, 23)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.Size = New System.Drawing.Size(97, 17)
		Me._Label1_2.TabIndex = 10
		Me._Label1_2.Text = "請求作業日"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(8, 49)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.Size = New System.Drawing.Size(97, 17)
		Me._Label1_3.TabIndex = 11
		Me._Label1_3.Text = "請求基礎階級"
		Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(8, 75)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.Size = New System.Drawing.Size(97, 17)
		Me._Label1_4.TabIndex = 12
		Me._Label1_4.Text = "請求勤務年数"
		Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(146, 75)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.Size = New System.Drawing.Size(21, 17)
		Me._Label1_5.TabIndex = 13
		Me._Label1_5.Text = "年"
		Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(202, 75)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.Size = New System.Drawing.Size(21, 17)
		Me._Label1_6.TabIndex = 14
		Me._Label1_6.Text = "月"
		Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(8, 101)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.Size = New System.Drawing.Size(97, 17)
		Me._Label1_7.TabIndex = 15
		Me._Label1_7.Text = "請求金額"
		Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_imdte_支給年月日
		'
		Me._imdte_支給年月日.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me._imdte_支給年月日.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imdte_支給年月日.DisabledBackColor = System.Drawing.SystemColors.Window
		Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
		DateEraField3.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
		DateEraYearField3.ShowLeadingZero = True
		Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField5.Text = "/"
		Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
		DateMonthField3.ShowLeadingZero = True
		Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField6.Text = "/"
		Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
		DateDayField3.ShowLeadingZero = True
		Me._imdte_支給年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraField3, DateEraYearField3, DateLiteralField5, DateMonthField3, DateLiteralField6, DateDayField3})
		Me._imdte_支給年月日.EditMode = GrapeCity.Win.Editors.EditMode.InsertDelete
		Dim DateEraField4 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
		DateEraField4.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField4 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
		Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField7.Text = "/"
		Dim DateMonthField4 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
		Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField8.Text = "/"
		Dim DateDayField4 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
		Me._imdte_支給年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField4, DateEraYearField4, DateLiteralField7, DateMonthField4, DateLiteralField8, DateDayField4})
		Me._imdte_支給年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me._imdte_支給年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
		Me._imdte_支給年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.GcShortcut1.SetShortcuts(Me._imdte_支給年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_支給年月日, Me._imdte_支給年月日}, New String() {"ShortcutClear", "SetNow"}))
		Me._imdte_支給年月日.Value = Nothing
		Me._imdte_支給年月日.Location = New System.Drawing.Point(112, 20)
		Me._imdte_支給年月日.Name = "_imdte_支給年月日"
		Me._imdte_支給年月日.Size = New System.Drawing.Size(89, 21)
		Me._imdte_支給年月日.TabIndex = 0
		'
		'cbo_支給基礎階級
		'
		Me.cbo_支給基礎階級.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_支給基礎階級.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_支給基礎階級.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_支給基礎階級.Location = New System.Drawing.Point(112, 46)
		Me.cbo_支給基礎階級.Name = "cbo_支給基礎階級"
		Me.cbo_支給基礎階級.Size = New System.Drawing.Size(121, 21)
		Me.cbo_支給基礎階級.TabIndex = 1
		'
		'imtxt_支給年数
		'
		Me.imtxt_支給年数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_支給年数.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_支給年数.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_支給年数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_支給年数.Format = "9"
		Me.imtxt_支給年数.HighlightText = True
		Me.imtxt_支給年数.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_支給年数.MaxLength = 2
		Me.GcShortcut1.SetShortcuts(Me.imtxt_支給年数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_支給年数}, New String() {"ShortcutClear"}))
		Me.imtxt_支給年数.Location = New System.Drawing.Point(112, 72)
		Me.imtxt_支給年数.Name = "imtxt_支給年数"
		Me.imtxt_支給年数.Size = New System.Drawing.Size(33, 21)
		Me.imtxt_支給年数.TabIndex = 2
		'
		'imtxt_支給月数
		'
		Me.imtxt_支給月数.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_支給月数.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_支給月数.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_支給月数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_支給月数.Format = "9"
		Me.imtxt_支給月数.HighlightText = True
		Me.imtxt_支給月数.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_支給月数.MaxLength = 2
		Me.GcShortcut1.SetShortcuts(Me.imtxt_支給月数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_支給月数}, New String() {"ShortcutClear"}))
		Me.imtxt_支給月数.Location = New System.Drawing.Point(168, 72)
		Me.imtxt_支給月数.Name = "imtxt_支給月数"
		Me.imtxt_支給月数.Size = New System.Drawing.Size(33, 21)
		Me.imtxt_支給月数.TabIndex = 3
		'
		'imtxt_支給金額
		'
		Me.imtxt_支給金額.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imtxt_支給金額.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imtxt_支給金額.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_支給金額.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
		Me.imtxt_支給金額.Format = "9"
		Me.imtxt_支給金額.HighlightText = True
		Me.imtxt_支給金額.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_支給金額.MaxLength = 9
		Me.GcShortcut1.SetShortcuts(Me.imtxt_支給金額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_支給金額}, New String() {"ShortcutClear"}))
		Me.imtxt_支給金額.Location = New System.Drawing.Point(112, 98)
		Me.imtxt_支給金額.Name = "imtxt_支給金額"
		Me.imtxt_支給金額.Size = New System.Drawing.Size(89, 21)
		Me.imtxt_支給金額.TabIndex = 4
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(8, 23)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.Size = New System.Drawing.Size(97, 17)
		Me._Label1_8.TabIndex = 10
		Me._Label1_8.Text = "支給年月日"
		Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(8, 49)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.Size = New System.Drawing.Size(97, 17)
		Me._Label1_9.TabIndex = 11
		Me._Label1_9.Text = "支給基礎階級"
		Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(8, 75)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.Size = New System.Drawing.Size(97, 17)
		Me._Label1_10.TabIndex = 12
		Me._Label1_10.Text = "支給勤務年数"
		Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(146, 75)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.Size = New System.Drawing.Size(21, 17)
		Me._Label1_11.TabIndex = 13
		Me._Label1_11.Text = "年"
		Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_12
		'
		Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_12.Location = New System.Drawing.Point(202, 75)
		Me._Label1_12.Name = "_Label1_12"
		Me._Label1_12.Size = New System.Drawing.Size(21, 17)
		Me._Label1_12.TabIndex = 14
		Me._Label1_12.Text = "月"
		Me._Label1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_13
		'
		Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_13.Location = New System.Drawing.Point(8, 101)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.Size = New System.Drawing.Size(97, 17)
		Me._Label1_13.TabIndex = 15
		Me._Label1_13.Text = "支給金額"
		Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmd_仮登録
		'
		Me.cmd_仮登録.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_仮登録.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_仮登録.Image = CType(resources.GetObject("cmd_仮登録.Image"), System.Drawing.Image)
		Me.cmd_仮登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_仮登録.Location = New System.Drawing.Point(8, 288)
		Me.cmd_仮登録.Name = "cmd_仮登録"
		Me.cmd_仮登録.Size = New System.Drawing.Size(89, 57)
		Me.cmd_仮登録.TabIndex = 3
		Me.cmd_仮登録.Text = "仮登録"
		Me.cmd_仮登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_仮登録.UseVisualStyleBackColor = False
		'
		'cmd_削除
		'
		Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
		Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_削除.Location = New System.Drawing.Point(104, 288)
		Me.cmd_削除.Name = "cmd_削除"
		Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
		Me.cmd_削除.TabIndex = 4
		Me.cmd_削除.Text = "削　除"
		Me.cmd_削除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_削除.UseVisualStyleBackColor = False
		'
		'cmd_戻る
		'
		Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
		Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_戻る.Location = New System.Drawing.Point(424, 288)
		Me.cmd_戻る.Name = "cmd_戻る"
		Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
		Me.cmd_戻る.TabIndex = 5
		Me.cmd_戻る.Text = "戻　る"
		Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_戻る.UseVisualStyleBackColor = False
		'
		'lbl_メッセージ
		'
		Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 352)
		Me.lbl_メッセージ.Name = "lbl_メッセージ"
		Me.lbl_メッセージ.Size = New System.Drawing.Size(521, 17)
		Me.lbl_メッセージ.TabIndex = 8
		Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
		'
		'lbl_処理名
		'
		Me.lbl_処理名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_処理名.Location = New System.Drawing.Point(0, 0)
		Me.lbl_処理名.Name = "lbl_処理名"
		Me.lbl_処理名.Size = New System.Drawing.Size(303, 17)
		Me.lbl_処理名.TabIndex = 7
		Me.lbl_処理名.Text = "2.2.3　支給情報"
		Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbl_消防団名
		'
		Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_消防団名.Location = New System.Drawing.Point(302, 0)
		Me.lbl_消防団名.Name = "lbl_消防団名"
		Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
		Me.lbl_消防団名.TabIndex = 6
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frm2023支給情報
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(Me.Fra_退職)
		Me.Controls.Add(Me.Fra_請求)
		Me.Controls.Add(Me.Fra_支給)
		Me.Controls.Add(Me.cmd_仮登録)
		Me.Controls.Add(Me.cmd_削除)
		Me.Controls.Add(Me.cmd_戻る)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.Name = "frm2023支給情報"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.Fra_退職.ResumeLayout(False)
		Me.Fra_請求.ResumeLayout(False)
		Me.Fra_支給.ResumeLayout(False)
		CType(Me._imdte_請求作業日, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_請求年数, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_請求月数, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_請求金額, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._imdte_支給年月日, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_支給年数, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_支給月数, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_支給金額, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cbo_退職期間 As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _imdte_請求作業日 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents cbo_請求基礎階級 As System.Windows.Forms.ComboBox
	Public WithEvents imtxt_請求年数 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_請求月数 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_請求金額 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _imdte_支給年月日 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents cbo_支給基礎階級 As System.Windows.Forms.ComboBox
	Public WithEvents imtxt_支給年数 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_支給月数 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_支給金額 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents _Label1_13 As System.Windows.Forms.Label
	Public WithEvents cmd_仮登録 As System.Windows.Forms.Button
	Public WithEvents cmd_削除 As System.Windows.Forms.Button
	Public WithEvents cmd_戻る As System.Windows.Forms.Button
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents Fra_退職 As System.Windows.Forms.GroupBox
	Public WithEvents Fra_請求 As System.Windows.Forms.GroupBox
	Public WithEvents Fra_支給 As System.Windows.Forms.GroupBox
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
#End Region
End Class
