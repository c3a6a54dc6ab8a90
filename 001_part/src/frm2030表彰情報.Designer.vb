<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2030表彰情報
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
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_階級情報 As System.Windows.Forms.Button
    Public WithEvents cmd_個人情報 As System.Windows.Forms.Button
    Public WithEvents cmd_削除 As System.Windows.Forms.Button
    Public WithEvents cmd_登録 As System.Windows.Forms.Button
    Public WithEvents cmd_新規 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents imdte_授与年月日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents cbo_表彰名 As System.Windows.Forms.ComboBox
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents cmd_選択 As System.Windows.Forms.Button
    Public WithEvents imtxt_氏名 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_団員番号 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents pfgrd_表彰 As clsGrid.DataGridViewEx
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_30 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2030表彰情報))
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_階級情報 = New System.Windows.Forms.Button()
        Me.cmd_個人情報 = New System.Windows.Forms.Button()
        Me.cmd_削除 = New System.Windows.Forms.Button()
        Me.cmd_登録 = New System.Windows.Forms.Button()
        Me.cmd_新規 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me.imdte_授与年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.cbo_表彰名 = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me.cmd_選択 = New System.Windows.Forms.Button()
        Me.imtxt_氏名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_団員番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.pfgrd_表彰 = New clsGrid.DataGridViewEx()
        Me.表彰名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.授与年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_30 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imdte_授与年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfgrd_表彰, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(626, 427)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 6
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_階級情報
        '
        Me.cmd_階級情報.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_階級情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_階級情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_階級情報.Image = CType(resources.GetObject("cmd_階級情報.Image"), System.Drawing.Image)
        Me.cmd_階級情報.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_階級情報.Location = New System.Drawing.Point(530, 427)
        Me.cmd_階級情報.Name = "cmd_階級情報"
        Me.cmd_階級情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_階級情報.Size = New System.Drawing.Size(89, 57)
        Me.cmd_階級情報.TabIndex = 5
        Me.cmd_階級情報.Text = "階級情報"
        Me.cmd_階級情報.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_階級情報.UseVisualStyleBackColor = False
        '
        'cmd_個人情報
        '
        Me.cmd_個人情報.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_個人情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_個人情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_個人情報.Image = CType(resources.GetObject("cmd_個人情報.Image"), System.Drawing.Image)
        Me.cmd_個人情報.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_個人情報.Location = New System.Drawing.Point(434, 427)
        Me.cmd_個人情報.Name = "cmd_個人情報"
        Me.cmd_個人情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_個人情報.Size = New System.Drawing.Size(89, 57)
        Me.cmd_個人情報.TabIndex = 4
        Me.cmd_個人情報.Text = "個人情報"
        Me.cmd_個人情報.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_個人情報.UseVisualStyleBackColor = False
        '
        'cmd_削除
        '
        Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
        Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_削除.Location = New System.Drawing.Point(296, 427)
        Me.cmd_削除.Name = "cmd_削除"
        Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_削除.TabIndex = 3
        Me.cmd_削除.Text = "削　除"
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
        Me.cmd_登録.Location = New System.Drawing.Point(200, 427)
        Me.cmd_登録.Name = "cmd_登録"
        Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
        Me.cmd_登録.TabIndex = 2
        Me.cmd_登録.Text = "登　録"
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
        Me.cmd_新規.Location = New System.Drawing.Point(104, 427)
        Me.cmd_新規.Name = "cmd_新規"
        Me.cmd_新規.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_新規.Size = New System.Drawing.Size(89, 57)
        Me.cmd_新規.TabIndex = 1
        Me.cmd_新規.Text = "新　規"
        Me.cmd_新規.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_新規.UseVisualStyleBackColor = False
        '
        'cmd_検索
        '
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(8, 427)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 0
        Me.cmd_検索.Text = "検　索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        'imdte_授与年月日
        '
        Me.imdte_授与年月日.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imdte_授与年月日.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imdte_授与年月日.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField1.Pattern = CType(2, GrapeCity.Win.Editors.EraPattern)
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "/"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "/"
        DateDayDisplayField1.ShowLeadingZero = True
        Me.imdte_授与年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1})
        Me.imdte_授与年月日.EditMode = CType(1, GrapeCity.Win.Editors.EditMode)
        DateEraField1.Pattern = CType(2, GrapeCity.Win.Editors.EraPattern)
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.imdte_授与年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.imdte_授与年月日.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imdte_授与年月日.HighlightText = CType(2, GrapeCity.Win.Editors.HighlightText)
        Me.imdte_授与年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_授与年月日.Location = New System.Drawing.Point(536, 392)
        Me.imdte_授与年月日.Name = "imdte_授与年月日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_授与年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_授与年月日, Me.imdte_授与年月日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_授与年月日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_授与年月日.TabIndex = 12
        Me.imdte_授与年月日.Value = Nothing
        '
        'cbo_表彰名
        '
        Me.cbo_表彰名.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_表彰名.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_表彰名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_表彰名.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_表彰名.Location = New System.Drawing.Point(176, 392)
        Me.cbo_表彰名.Name = "cbo_表彰名"
        Me.cbo_表彰名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_表彰名.Size = New System.Drawing.Size(269, 21)
        Me.cbo_表彰名.TabIndex = 11
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._cmd_移動_0)
        Me.Frame1.Controls.Add(Me._cmd_移動_1)
        Me.Frame1.Controls.Add(Me.cmd_選択)
        Me.Frame1.Controls.Add(Me.imtxt_氏名)
        Me.Frame1.Controls.Add(Me.imtxt_団員番号)
        Me.Frame1.Controls.Add(Me.pfgrd_表彰)
        Me.Frame1.Controls.Add(Me._Label1_2)
        Me.Frame1.Controls.Add(Me._Label1_30)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(128, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(481, 361)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(92, 16)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_0.TabIndex = 7
        Me._cmd_移動_0.Text = "≪"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(172, 16)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_1.TabIndex = 8
        Me._cmd_移動_1.Text = "≫"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        'cmd_選択
        '
        Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
        Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_選択.Location = New System.Drawing.Point(376, 48)
        Me.cmd_選択.Name = "cmd_選択"
        Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_選択.TabIndex = 10
        Me.cmd_選択.Text = "選　択"
        Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_選択.UseVisualStyleBackColor = False
        '
        'imtxt_氏名
        '
        Me.imtxt_氏名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_氏名.Cursor = System.Windows.Forms.Cursors.Default
        Me.imtxt_氏名.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_氏名.Enabled = False
        Me.imtxt_氏名.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imtxt_氏名.Format = "Ｚ"
        Me.imtxt_氏名.HighlightText = True
        Me.imtxt_氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_氏名.Location = New System.Drawing.Point(252, 16)
        Me.imtxt_氏名.MaxLength = 26
        Me.imtxt_氏名.Name = "imtxt_氏名"
        Me.imtxt_氏名.ReadOnly = True
        Me.imtxt_氏名.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_氏名.TabIndex = 22
        Me.imtxt_氏名.TabStop = False
        '
        'imtxt_団員番号
        '
        Me.imtxt_団員番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員番号.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_団員番号.Enabled = False
        Me.imtxt_団員番号.FlatStyle = CType(1, GrapeCity.Win.Editors.FlatStyleEx)
        Me.imtxt_団員番号.Format = "H"
        Me.imtxt_団員番号.HighlightText = True
        Me.imtxt_団員番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_団員番号.Location = New System.Drawing.Point(116, 16)
        Me.imtxt_団員番号.Name = "imtxt_団員番号"
        Me.imtxt_団員番号.ReadOnly = True
        Me.imtxt_団員番号.Size = New System.Drawing.Size(49, 21)
        Me.imtxt_団員番号.TabIndex = 23
        Me.imtxt_団員番号.TabStop = False
        '
        'pfgrd_表彰
        '
        Me.pfgrd_表彰.AllowUserToAddRows = False
        Me.pfgrd_表彰.AllowUserToDeleteRows = False
        Me.pfgrd_表彰.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_表彰.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_表彰.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_表彰.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.表彰名, Me.授与年月日})
        Me.pfgrd_表彰.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_表彰.Location = New System.Drawing.Point(32, 48)
        Me.pfgrd_表彰.MultiSelect = False
        Me.pfgrd_表彰.Name = "pfgrd_表彰"
        Me.pfgrd_表彰.ReadOnly = True
        Me.pfgrd_表彰.RowHeadersVisible = False
        Me.pfgrd_表彰.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_表彰.RowTemplate.Height = 21
        Me.pfgrd_表彰.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_表彰.Size = New System.Drawing.Size(337, 297)
        Me.pfgrd_表彰.StandardTab = True
        Me.pfgrd_表彰.TabIndex = 9
        '
        '表彰名
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.表彰名.DefaultCellStyle = DataGridViewCellStyle2
        Me.表彰名.HeaderText = "表　彰　名"
        Me.表彰名.Name = "表彰名"
        Me.表彰名.ReadOnly = True
        Me.表彰名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.表彰名.Width = 217
        '
        '授与年月日
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.授与年月日.DefaultCellStyle = DataGridViewCellStyle3
        Me.授与年月日.HeaderText = "授与年月日"
        Me.授与年月日.Name = "授与年月日"
        Me.授与年月日.ReadOnly = True
        Me.授与年月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(196, 16)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(49, 17)
        Me._Label1_2.TabIndex = 21
        Me._Label1_2.Text = "氏　名"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_30
        '
        Me._Label1_30.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_30.Location = New System.Drawing.Point(8, 16)
        Me._Label1_30.Name = "_Label1_30"
        Me._Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_30.Size = New System.Drawing.Size(78, 17)
        Me._Label1_30.TabIndex = 20
        Me._Label1_30.Text = "団員番号"
        Me._Label1_30.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_メッセージ.TabIndex = 19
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
        Me.lbl_処理名.Size = New System.Drawing.Size(305, 17)
        Me.lbl_処理名.TabIndex = 18
        Me.lbl_処理名.Text = "2.3　表彰情報"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(0, 0)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(201, 17)
        Me._Label2_0.TabIndex = 17
        Me._Label2_0.Text = "新退職報償金システム"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_消防団名
        '
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(504, 0)
        Me.lbl_消防団名.Name = "lbl_消防団名"
        Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
        Me.lbl_消防団名.TabIndex = 16
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(448, 392)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(81, 17)
        Me._Label1_10.TabIndex = 14
        Me._Label1_10.Text = "授与年月日"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(112, 392)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(57, 17)
        Me._Label1_9.TabIndex = 13
        Me._Label1_9.Text = "表彰名"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frm2030表彰情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(723, 508)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_階級情報)
        Me.Controls.Add(Me.cmd_個人情報)
        Me.Controls.Add(Me.cmd_削除)
        Me.Controls.Add(Me.cmd_登録)
        Me.Controls.Add(Me.cmd_新規)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.imdte_授与年月日)
        Me.Controls.Add(Me.cbo_表彰名)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Label1_9)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(78, 122)
        Me.MaximizeBox = False
        Me.Name = "frm2030表彰情報"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imdte_授与年月日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pfgrd_表彰, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents 表彰名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 授与年月日 As System.Windows.Forms.DataGridViewTextBoxColumn

#End Region
End Class
