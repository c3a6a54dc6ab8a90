<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6015退職報償金CD
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナにより生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

    Public WithEvents imNum_勤務年数 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_削除 As System.Windows.Forms.Button
    Public WithEvents cmd_登録 As System.Windows.Forms.Button
    Public WithEvents cmd_新規 As System.Windows.Forms.Button
    Public WithEvents cmd_選択 As System.Windows.Forms.Button
    Public WithEvents cmd_表示 As System.Windows.Forms.Button
    Public WithEvents imdte_算定年度 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents cbo_階級 As System.Windows.Forms.ComboBox
    Public WithEvents imNum_金額 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents pfgrd_退職 As clsGrid.DataGridViewEx
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_18 As System.Windows.Forms.Label
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '修正するには、Windows フォーム デザイナを使用します。  
	'コード エディタを使って修正しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6015退職報償金CD))
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.imNum_勤務年数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cmd_クリア = New System.Windows.Forms.Button
        Me.cmd_メインメニュー = New System.Windows.Forms.Button
        Me.cmd_コードメニュー = New System.Windows.Forms.Button
        Me.cmd_削除 = New System.Windows.Forms.Button
        Me.cmd_登録 = New System.Windows.Forms.Button
        Me.cmd_新規 = New System.Windows.Forms.Button
        Me.cmd_選択 = New System.Windows.Forms.Button
        Me.cmd_表示 = New System.Windows.Forms.Button
        Me.imdte_算定年度 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox
        Me.cbo_階級 = New System.Windows.Forms.ComboBox
        Me.imNum_金額 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.pfgrd_退職 = New clsGrid.DataGridViewEx
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.勤務年数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_システム名 = New System.Windows.Forms.Label
        Me.lbl_消防団名 = New System.Windows.Forms.Label
        Me.lbl_メッセージ = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_18 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.lbl_処理名 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.cmd_ファイル出力 = New System.Windows.Forms.Button
        Me.cmd_ファイル取込 = New System.Windows.Forms.Button
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imNum_勤務年数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imdte_算定年度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imNum_金額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfgrd_退職, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imNum_勤務年数
        '
        Me.imNum_勤務年数.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imNum_勤務年数.Fields.DecimalPart.MaxDigits = 0
        Me.imNum_勤務年数.Fields.IntegerPart.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.imNum_勤務年数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.imNum_勤務年数.Fields.IntegerPart.MaxDigits = 2
        Me.imNum_勤務年数.Fields.IntegerPart.MinDigits = 1
        Me.imNum_勤務年数.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imNum_勤務年数.HighlightText = True
        Me.imNum_勤務年数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imNum_勤務年数.Location = New System.Drawing.Point(374, 579)
        Me.imNum_勤務年数.Name = "imNum_勤務年数"
        Me.GcShortcut1.SetShortcuts(Me.imNum_勤務年数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {CType(Me.imNum_勤務年数, Object)}, New String() {"SetZero"}))
        Me.imNum_勤務年数.Size = New System.Drawing.Size(24, 21)
        Me.imNum_勤務年数.TabIndex = 5
        Me.imNum_勤務年数.Value = New Decimal(New Integer() {99, 0, 0, 0})
        Me.imNum_勤務年数.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'cmd_クリア
        '
        Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
        Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_クリア.Location = New System.Drawing.Point(489, 611)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 12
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
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(893, 611)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 14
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
        Me.cmd_コードメニュー.Location = New System.Drawing.Point(798, 611)
        Me.cmd_コードメニュー.Name = "cmd_コードメニュー"
        Me.cmd_コードメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_コードメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_コードメニュー.TabIndex = 13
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
        Me.cmd_削除.Location = New System.Drawing.Point(204, 611)
        Me.cmd_削除.Name = "cmd_削除"
        Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_削除.TabIndex = 9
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
        Me.cmd_登録.Location = New System.Drawing.Point(108, 611)
        Me.cmd_登録.Name = "cmd_登録"
        Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
        Me.cmd_登録.TabIndex = 8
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
        Me.cmd_新規.Location = New System.Drawing.Point(12, 611)
        Me.cmd_新規.Name = "cmd_新規"
        Me.cmd_新規.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_新規.Size = New System.Drawing.Size(89, 57)
        Me.cmd_新規.TabIndex = 7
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
        Me.cmd_選択.Location = New System.Drawing.Point(798, 88)
        Me.cmd_選択.Name = "cmd_選択"
        Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_選択.TabIndex = 3
        Me.cmd_選択.Text = "選  択"
        Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_選択.UseVisualStyleBackColor = False
        '
        'cmd_表示
        '
        Me.cmd_表示.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_表示.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_表示.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_表示.Image = CType(resources.GetObject("cmd_表示.Image"), System.Drawing.Image)
        Me.cmd_表示.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_表示.Location = New System.Drawing.Point(692, 25)
        Me.cmd_表示.Name = "cmd_表示"
        Me.cmd_表示.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_表示.Size = New System.Drawing.Size(89, 57)
        Me.cmd_表示.TabIndex = 1
        Me.cmd_表示.Text = "表  示"
        Me.cmd_表示.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_表示.UseVisualStyleBackColor = False
        '
        'imdte_算定年度
        '
        Me.imdte_算定年度.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.imdte_算定年度.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imdte_算定年度.EditMode = CType(1, GrapeCity.Win.Editors.EditMode)
        DateEraField1.Pattern = CType(2, GrapeCity.Win.Editors.EraPattern)
        Me.imdte_算定年度.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1})
        Me.imdte_算定年度.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imdte_算定年度.HighlightText = CType(2, GrapeCity.Win.Editors.HighlightText)
        Me.imdte_算定年度.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_算定年度.Location = New System.Drawing.Point(184, 32)
        Me.imdte_算定年度.Name = "imdte_算定年度"
        Me.GcShortcut1.SetShortcuts(Me.imdte_算定年度, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {CType(Me.imdte_算定年度, Object), CType(Me.imdte_算定年度, Object)}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_算定年度.Size = New System.Drawing.Size(33, 21)
        Me.imdte_算定年度.TabIndex = 0
        Me.imdte_算定年度.Value = Nothing
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(837, 32)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(145, 17)
        Me.chk_印刷日.TabIndex = 14
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        Me.chk_印刷日.Visible = False
        '
        'cbo_階級
        '
        Me.cbo_階級.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_階級.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_階級.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_階級.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_階級.Location = New System.Drawing.Point(151, 579)
        Me.cbo_階級.Name = "cbo_階級"
        Me.cbo_階級.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_階級.Size = New System.Drawing.Size(129, 21)
        Me.cbo_階級.TabIndex = 4
        '
        'imNum_金額
        '
        Me.imNum_金額.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imNum_金額.Fields.DecimalPart.MaxDigits = 0
        Me.imNum_金額.Fields.IntegerPart.MaxDigits = 4
        Me.imNum_金額.Fields.IntegerPart.MinDigits = 1
        Me.imNum_金額.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imNum_金額.HighlightText = True
        Me.imNum_金額.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imNum_金額.Location = New System.Drawing.Point(516, 579)
        Me.imNum_金額.Name = "imNum_金額"
        Me.GcShortcut1.SetShortcuts(Me.imNum_金額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {CType(Me.imNum_金額, Object)}, New String() {"SetZero"}))
        Me.imNum_金額.Size = New System.Drawing.Size(48, 21)
        Me.imNum_金額.TabIndex = 6
        Me.imNum_金額.Value = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.imNum_金額.ValueSign = CType(1, GrapeCity.Win.Editors.ValueSignControl)
        '
        'pfgrd_退職
        '
        Me.pfgrd_退職.AllowUserToAddRows = False
        Me.pfgrd_退職.AllowUserToDeleteRows = False
        Me.pfgrd_退職.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_退職.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_退職.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_退職.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.階級, Me.勤務年数, Me.金額})
        Me.pfgrd_退職.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_退職.Location = New System.Drawing.Point(104, 88)
        Me.pfgrd_退職.MultiSelect = False
        Me.pfgrd_退職.Name = "pfgrd_退職"
        Me.pfgrd_退職.ReadOnly = True
        Me.pfgrd_退職.RowHeadersVisible = False
        Me.pfgrd_退職.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_退職.RowTemplate.Height = 21
        Me.pfgrd_退職.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_退職.Size = New System.Drawing.Size(677, 485)
        Me.pfgrd_退職.StandardTab = True
        Me.pfgrd_退職.TabIndex = 2
        '
        '階級
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.階級.DefaultCellStyle = DataGridViewCellStyle2
        Me.階級.HeaderText = "　階　級　"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.階級.Width = 437
        '
        '勤務年数
        '
        Me.勤務年数.DataPropertyName = "勤務年数"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.勤務年数.DefaultCellStyle = DataGridViewCellStyle3
        Me.勤務年数.HeaderText = "勤務年数(以上)"
        Me.勤務年数.Name = "勤務年数"
        Me.勤務年数.ReadOnly = True
        Me.勤務年数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.勤務年数.Width = 120
        '
        '金額
        '
        Me.金額.DataPropertyName = "金額"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.金額.DefaultCellStyle = DataGridViewCellStyle4
        Me.金額.HeaderText = "金　額(千円)"
        Me.金額.Name = "金額"
        Me.金額.ReadOnly = True
        Me.金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 671)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(994, 17)
        Me.lbl_メッセージ.TabIndex = 21
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(103, 579)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(41, 17)
        Me._Label1_1.TabIndex = 20
        Me._Label1_1.Text = "階級"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_18
        '
        Me._Label1_18.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_18.Location = New System.Drawing.Point(299, 579)
        Me._Label1_18.Name = "_Label1_18"
        Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_18.Size = New System.Drawing.Size(69, 17)
        Me._Label1_18.TabIndex = 19
        Me._Label1_18.Text = "勤務年数"
        Me._Label1_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(402, 579)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(49, 17)
        Me._Label1_14.TabIndex = 18
        Me._Label1_14.Text = "年以上"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(568, 579)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(42, 17)
        Me._Label1_4.TabIndex = 17
        Me._Label1_4.Text = "千円"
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
        Me.lbl_処理名.TabIndex = 16
        Me.lbl_処理名.Text = "6.1.5　退職報償金コード"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(104, 32)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(73, 17)
        Me._Label1_0.TabIndex = 15
        Me._Label1_0.Text = "算定年度"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmd_ファイル出力
        '
        Me.cmd_ファイル出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_ファイル出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ファイル出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ファイル出力.Image = CType(resources.GetObject("cmd_ファイル出力.Image"), System.Drawing.Image)
        Me.cmd_ファイル出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_ファイル出力.Location = New System.Drawing.Point(299, 611)
        Me.cmd_ファイル出力.Name = "cmd_ファイル出力"
        Me.cmd_ファイル出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ファイル出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_ファイル出力.TabIndex = 10
        Me.cmd_ファイル出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_ファイル出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_ファイル出力.UseVisualStyleBackColor = False
        '
        'cmd_ファイル取込
        '
        Me.cmd_ファイル取込.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_ファイル取込.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ファイル取込.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ファイル取込.Image = CType(resources.GetObject("cmd_ファイル取込.Image"), System.Drawing.Image)
        Me.cmd_ファイル取込.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_ファイル取込.Location = New System.Drawing.Point(394, 611)
        Me.cmd_ファイル取込.Name = "cmd_ファイル取込"
        Me.cmd_ファイル取込.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ファイル取込.Size = New System.Drawing.Size(89, 57)
        Me.cmd_ファイル取込.TabIndex = 11
        Me.cmd_ファイル取込.Text = "ﾌｧｲﾙ取込"
        Me.cmd_ファイル取込.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_ファイル取込.UseVisualStyleBackColor = False
        '
        'frm6015退職報償金CD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me.cmd_ファイル取込)
        Me.Controls.Add(Me.cmd_ファイル出力)
        Me.Controls.Add(Me.imNum_勤務年数)
        Me.Controls.Add(Me.cmd_クリア)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_コードメニュー)
        Me.Controls.Add(Me.cmd_削除)
        Me.Controls.Add(Me.cmd_登録)
        Me.Controls.Add(Me.cmd_新規)
        Me.Controls.Add(Me.cmd_選択)
        Me.Controls.Add(Me.cmd_表示)
        Me.Controls.Add(Me.imdte_算定年度)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.cbo_階級)
        Me.Controls.Add(Me.imNum_金額)
        Me.Controls.Add(Me.pfgrd_退職)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_18)
        Me.Controls.Add(Me._Label1_14)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(62, 158)
        Me.MaximizeBox = False
        Me.Name = "frm6015退職報償金CD"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imNum_勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imdte_算定年度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imNum_金額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pfgrd_退職, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
#End Region
    Public WithEvents cmd_ファイル出力 As System.Windows.Forms.Button
    Public WithEvents cmd_ファイル取込 As System.Windows.Forms.Button
    Friend WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勤務年数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
End Class
