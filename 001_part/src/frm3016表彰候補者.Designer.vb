<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm3016表彰候補者
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmd_名簿メニュー As System.Windows.Forms.Button
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents cmd_全解除 As System.Windows.Forms.Button
    Public WithEvents cmd_全選択 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents imdte_基準日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imtxt_勤続年数_1 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _imtxt_勤続年数_0 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents lst_ソート順 As System.Windows.Forms.ListBox
    Public WithEvents Fra_ソート As System.Windows.Forms.GroupBox
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents cbo_団員 As System.Windows.Forms.ComboBox
    Public WithEvents _opt_階級_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_階級_0 As System.Windows.Forms.RadioButton
    Public WithEvents pfgrd_表彰候補者 As clsGrid.DataGridViewEx
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents cmd_ファイル出力 As System.Windows.Forms.Button
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Public WithEvents _opt_状態_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_状態_0 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_状態_2 As System.Windows.Forms.RadioButton
    Friend WithEvents 選択 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents カナ氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メモ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勤務年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勤務月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 年齢 As System.Windows.Forms.DataGridViewTextBoxColumn
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3016表彰候補者))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_名簿メニュー = New System.Windows.Forms.Button()
        Me.cmd_クリア = New System.Windows.Forms.Button()
        Me.cmd_全解除 = New System.Windows.Forms.Button()
        Me.cmd_全選択 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me.imdte_基準日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imtxt_勤続年数_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_勤続年数_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._opt_状態_1 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_0 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_2 = New System.Windows.Forms.RadioButton()
        Me.Fra_ソート = New System.Windows.Forms.GroupBox()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me.lst_ソート順 = New System.Windows.Forms.ListBox()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me.cbo_団員 = New System.Windows.Forms.ComboBox()
        Me._opt_階級_1 = New System.Windows.Forms.RadioButton()
        Me._opt_階級_0 = New System.Windows.Forms.RadioButton()
        Me.pfgrd_表彰候補者 = New clsGrid.DataGridViewEx()
        Me.選択 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カナ氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所属 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.勤務年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.勤務月 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.年齢 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.cmd_ファイル出力 = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imdte_基準日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_勤続年数_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_勤続年数_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Fra_ソート.SuspendLayout()
        CType(Me.pfgrd_表彰候補者, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(893, 613)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 20
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_名簿メニュー
        '
        Me.cmd_名簿メニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_名簿メニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_名簿メニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_名簿メニュー.Image = CType(resources.GetObject("cmd_名簿メニュー.Image"), System.Drawing.Image)
        Me.cmd_名簿メニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_名簿メニュー.Location = New System.Drawing.Point(798, 613)
        Me.cmd_名簿メニュー.Name = "cmd_名簿メニュー"
        Me.cmd_名簿メニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_名簿メニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_名簿メニュー.TabIndex = 19
        Me.cmd_名簿メニュー.Text = "名簿ﾒﾆｭｰ"
        Me.cmd_名簿メニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_名簿メニュー.UseVisualStyleBackColor = False
        '
        'cmd_クリア
        '
        Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
        Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_クリア.Location = New System.Drawing.Point(103, 613)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 18
        Me.cmd_クリア.Text = "クリア"
        Me.cmd_クリア.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_クリア.UseVisualStyleBackColor = False
        '
        'cmd_全解除
        '
        Me.cmd_全解除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全解除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全解除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全解除.Image = CType(resources.GetObject("cmd_全解除.Image"), System.Drawing.Image)
        Me.cmd_全解除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全解除.Location = New System.Drawing.Point(893, 242)
        Me.cmd_全解除.Name = "cmd_全解除"
        Me.cmd_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全解除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全解除.TabIndex = 15
        Me.cmd_全解除.Text = "全解除"
        Me.cmd_全解除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全解除.UseVisualStyleBackColor = False
        '
        'cmd_全選択
        '
        Me.cmd_全選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全選択.Image = CType(resources.GetObject("cmd_全選択.Image"), System.Drawing.Image)
        Me.cmd_全選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全選択.Location = New System.Drawing.Point(893, 179)
        Me.cmd_全選択.Name = "cmd_全選択"
        Me.cmd_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全選択.TabIndex = 14
        Me.cmd_全選択.Text = "全選択"
        Me.cmd_全選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全選択.UseVisualStyleBackColor = False
        '
        'cmd_検索
        '
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(893, 116)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 12
        Me.cmd_検索.Text = "検  索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        'imdte_基準日
        '
        Me.imdte_基準日.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.imdte_基準日.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imdte_基準日.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.FullName
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "/"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "/"
        DateDayDisplayField1.ShowLeadingZero = True
        Me.imdte_基準日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1})
        Me.imdte_基準日.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.FullName
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.imdte_基準日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.imdte_基準日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imdte_基準日.HighlightText = GrapeCity.Win.Editors.HighlightText.Focus
        Me.imdte_基準日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_基準日.Location = New System.Drawing.Point(128, 72)
        Me.imdte_基準日.Name = "imdte_基準日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_基準日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_基準日, Me.imdte_基準日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_基準日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_基準日.TabIndex = 3
        Me.imdte_基準日.Value = Nothing
        '
        '_imtxt_勤続年数_1
        '
        Me._imtxt_勤続年数_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me._imtxt_勤続年数_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_勤続年数_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_勤続年数_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_勤続年数_1.Format = "9"
        Me._imtxt_勤続年数_1.HighlightText = True
        Me._imtxt_勤続年数_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_勤続年数_1.Location = New System.Drawing.Point(221, 104)
        Me._imtxt_勤続年数_1.MaxLength = 2
        Me._imtxt_勤続年数_1.Name = "_imtxt_勤続年数_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_勤続年数_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_勤続年数_1}, New String() {"ShortcutClear"}))
        Me._imtxt_勤続年数_1.Size = New System.Drawing.Size(25, 21)
        Me._imtxt_勤続年数_1.TabIndex = 5
        '
        '_imtxt_勤続年数_0
        '
        Me._imtxt_勤続年数_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me._imtxt_勤続年数_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_勤続年数_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_勤続年数_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_勤続年数_0.Format = "9"
        Me._imtxt_勤続年数_0.HighlightText = True
        Me._imtxt_勤続年数_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_勤続年数_0.Location = New System.Drawing.Point(128, 104)
        Me._imtxt_勤続年数_0.MaxLength = 2
        Me._imtxt_勤続年数_0.Name = "_imtxt_勤続年数_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_勤続年数_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_勤続年数_0}, New String() {"ShortcutClear"}))
        Me._imtxt_勤続年数_0.Size = New System.Drawing.Size(25, 21)
        Me._imtxt_勤続年数_0.TabIndex = 4
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._opt_状態_1)
        Me.Frame2.Controls.Add(Me._opt_状態_0)
        Me.Frame2.Controls.Add(Me._opt_状態_2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(48, 24)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(281, 41)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        '_opt_状態_1
        '
        Me._opt_状態_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_1.Location = New System.Drawing.Point(89, 16)
        Me._opt_状態_1.Name = "_opt_状態_1"
        Me._opt_状態_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_1.Size = New System.Drawing.Size(78, 18)
        Me._opt_状態_1.TabIndex = 35
        Me._opt_状態_1.TabStop = True
        Me._opt_状態_1.Text = "退職者"
        Me._opt_状態_1.UseVisualStyleBackColor = False
        '
        '_opt_状態_0
        '
        Me._opt_状態_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_0.Location = New System.Drawing.Point(9, 16)
        Me._opt_状態_0.Name = "_opt_状態_0"
        Me._opt_状態_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_0.Size = New System.Drawing.Size(73, 18)
        Me._opt_状態_0.TabIndex = 34
        Me._opt_状態_0.TabStop = True
        Me._opt_状態_0.Text = "在職者"
        Me._opt_状態_0.UseVisualStyleBackColor = False
        '
        '_opt_状態_2
        '
        Me._opt_状態_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_2.Location = New System.Drawing.Point(173, 16)
        Me._opt_状態_2.Name = "_opt_状態_2"
        Me._opt_状態_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_2.Size = New System.Drawing.Size(105, 18)
        Me._opt_状態_2.TabIndex = 36
        Me._opt_状態_2.TabStop = True
        Me._opt_状態_2.Text = "全て出力"
        Me._opt_状態_2.UseVisualStyleBackColor = False
        '
        'Fra_ソート
        '
        Me.Fra_ソート.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_0)
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_1)
        Me.Fra_ソート.Controls.Add(Me.lst_ソート順)
        Me.Fra_ソート.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_ソート.Location = New System.Drawing.Point(488, 60)
        Me.Fra_ソート.Name = "Fra_ソート"
        Me.Fra_ソート.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_ソート.Size = New System.Drawing.Size(129, 113)
        Me.Fra_ソート.TabIndex = 9
        Me.Fra_ソート.TabStop = False
        Me.Fra_ソート.Text = "ソート(整理)順"
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(96, 24)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_0.TabIndex = 10
        Me._cmd_移動_0.Text = "▲"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(96, 80)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_1.TabIndex = 11
        Me._cmd_移動_1.Text = "▼"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        'lst_ソート順
        '
        Me.lst_ソート順.BackColor = System.Drawing.SystemColors.Window
        Me.lst_ソート順.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_ソート順.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_ソート順.Items.AddRange(New Object() {"勤務年数", "所属部門", "階級", "生年月日", "団員番号", "カナ氏名"})
        Me.lst_ソート順.Location = New System.Drawing.Point(8, 23)
        Me.lst_ソート順.Name = "lst_ソート順"
        Me.lst_ソート順.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_ソート順.Size = New System.Drawing.Size(81, 82)
        Me.lst_ソート順.TabIndex = 9
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(580, 32)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(141, 17)
        Me.chk_印刷日.TabIndex = 21
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        Me.chk_印刷日.Visible = False
        '
        'cbo_団員
        '
        Me.cbo_団員.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_団員.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_団員.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_団員.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_団員.Location = New System.Drawing.Point(221, 144)
        Me.cbo_団員.Name = "cbo_団員"
        Me.cbo_団員.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_団員.Size = New System.Drawing.Size(113, 21)
        Me.cbo_団員.TabIndex = 8
        '
        '_opt_階級_1
        '
        Me._opt_階級_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_階級_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_階級_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_階級_1.Location = New System.Drawing.Point(64, 160)
        Me._opt_階級_1.Name = "_opt_階級_1"
        Me._opt_階級_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_階級_1.Size = New System.Drawing.Size(95, 17)
        Me._opt_階級_1.TabIndex = 7
        Me._opt_階級_1.TabStop = True
        Me._opt_階級_1.Text = "経験階級"
        Me._opt_階級_1.UseVisualStyleBackColor = False
        '
        '_opt_階級_0
        '
        Me._opt_階級_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_階級_0.Checked = True
        Me._opt_階級_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_階級_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_階級_0.Location = New System.Drawing.Point(64, 136)
        Me._opt_階級_0.Name = "_opt_階級_0"
        Me._opt_階級_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_階級_0.Size = New System.Drawing.Size(170, 17)
        Me._opt_階級_0.TabIndex = 6
        Me._opt_階級_0.TabStop = True
        Me._opt_階級_0.Text = "現職または最終階級"
        Me._opt_階級_0.UseVisualStyleBackColor = False
        '
        'pfgrd_表彰候補者
        '
        Me.pfgrd_表彰候補者.AllowUserToAddRows = False
        Me.pfgrd_表彰候補者.AllowUserToDeleteRows = False
        Me.pfgrd_表彰候補者.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_表彰候補者.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_表彰候補者.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_表彰候補者.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.選択, Me.団員番号, Me.氏名, Me.カナ氏名, Me.所属, Me.階級, Me.メモ, Me.内部番号, Me.勤務年, Me.勤務月, Me.年齢})
        Me.pfgrd_表彰候補者.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_表彰候補者.Location = New System.Drawing.Point(8, 184)
        Me.pfgrd_表彰候補者.Name = "pfgrd_表彰候補者"
        Me.pfgrd_表彰候補者.ReadOnly = True
        Me.pfgrd_表彰候補者.RowHeadersVisible = False
        Me.pfgrd_表彰候補者.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_表彰候補者.RowTemplate.Height = 21
        Me.pfgrd_表彰候補者.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_表彰候補者.Size = New System.Drawing.Size(875, 423)
        Me.pfgrd_表彰候補者.StandardTab = True
        Me.pfgrd_表彰候補者.TabIndex = 13
        '
        '選択
        '
        Me.選択.HeaderText = "選択"
        Me.選択.Name = "選択"
        Me.選択.ReadOnly = True
        Me.選択.Visible = False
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
        Me.氏名.HeaderText = "氏　名"
        Me.氏名.Name = "氏名"
        Me.氏名.ReadOnly = True
        Me.氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.氏名.Width = 180
        '
        'カナ氏名
        '
        Me.カナ氏名.HeaderText = "カナ氏名"
        Me.カナ氏名.Name = "カナ氏名"
        Me.カナ氏名.ReadOnly = True
        Me.カナ氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.カナ氏名.Width = 180
        '
        '所属
        '
        Me.所属.HeaderText = "所　属"
        Me.所属.Name = "所属"
        Me.所属.ReadOnly = True
        Me.所属.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属.Width = 180
        '
        '階級
        '
        Me.階級.HeaderText = "階級"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.Visible = False
        '
        'メモ
        '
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
        '勤務年
        '
        Me.勤務年.HeaderText = "勤務年"
        Me.勤務年.Name = "勤務年"
        Me.勤務年.ReadOnly = True
        Me.勤務年.Visible = False
        '
        '勤務月
        '
        Me.勤務月.HeaderText = "勤務月"
        Me.勤務月.Name = "勤務月"
        Me.勤務月.ReadOnly = True
        Me.勤務月.Visible = False
        '
        '年齢
        '
        Me.年齢.HeaderText = "年齢"
        Me.年齢.Name = "年齢"
        Me.年齢.ReadOnly = True
        Me.年齢.Visible = False
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(217, 72)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(41, 17)
        Me._Label1_2.TabIndex = 32
        Me._Label1_2.Text = "現在"
        '
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 673)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(994, 17)
        Me.lbl_メッセージ.TabIndex = 31
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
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
        Me.lbl_消防団名.TabIndex = 30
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
        Me.lbl_システム名.TabIndex = 29
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(64, 72)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(49, 17)
        Me._Label1_1.TabIndex = 27
        Me._Label1_1.Text = "基準日"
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
        Me.lbl_処理名.TabIndex = 26
        Me.lbl_処理名.Text = "3.1.6　表彰別候補者一覧表"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(249, 104)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(49, 17)
        Me._Label2_1.TabIndex = 25
        Me._Label2_1.Text = "年未満"
        '
        '_Label2_4
        '
        Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_4.Location = New System.Drawing.Point(156, 104)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(78, 17)
        Me._Label2_4.TabIndex = 24
        Me._Label2_4.Text = "年以上～"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(64, 104)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(66, 17)
        Me._Label1_0.TabIndex = 23
        Me._Label1_0.Text = "勤続年数"
        '
        'cmd_ファイル出力
        '
        Me.cmd_ファイル出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_ファイル出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ファイル出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ファイル出力.Image = CType(resources.GetObject("cmd_ファイル出力.Image"), System.Drawing.Image)
        Me.cmd_ファイル出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_ファイル出力.Location = New System.Drawing.Point(8, 613)
        Me.cmd_ファイル出力.Name = "cmd_ファイル出力"
        Me.cmd_ファイル出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ファイル出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_ファイル出力.TabIndex = 17
        Me.cmd_ファイル出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_ファイル出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_ファイル出力.UseVisualStyleBackColor = False
        '
        'frm3016表彰候補者
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me.cmd_ファイル出力)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_名簿メニュー)
        Me.Controls.Add(Me.cmd_クリア)
        Me.Controls.Add(Me.cmd_全解除)
        Me.Controls.Add(Me.cmd_全選択)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.imdte_基準日)
        Me.Controls.Add(Me._imtxt_勤続年数_1)
        Me.Controls.Add(Me._imtxt_勤続年数_0)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Fra_ソート)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.cbo_団員)
        Me.Controls.Add(Me._opt_階級_1)
        Me.Controls.Add(Me._opt_階級_0)
        Me.Controls.Add(Me.pfgrd_表彰候補者)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label2_4)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(119, 158)
        Me.MaximizeBox = False
        Me.Name = "frm3016表彰候補者"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imdte_基準日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_勤続年数_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_勤続年数_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Fra_ソート.ResumeLayout(False)
        CType(Me.pfgrd_表彰候補者, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
