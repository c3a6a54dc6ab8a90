<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm3015名簿推薦
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード"

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_名簿メニュー As System.Windows.Forms.Button
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents cmd_全解除 As System.Windows.Forms.Button
    Public WithEvents cmd_全選択 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents _imdte_退職年度_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_退職年度_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents lst_ソート As System.Windows.Forms.ListBox
    Public WithEvents Fra_ソート As System.Windows.Forms.GroupBox
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents pfgrd_退職報償者 As clsGrid.DataGridViewEx
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateEraDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3015名簿推薦))
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_名簿メニュー = New System.Windows.Forms.Button()
        Me.cmd_クリア = New System.Windows.Forms.Button()
        Me.cmd_全解除 = New System.Windows.Forms.Button()
        Me.cmd_全選択 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me._imdte_退職年度_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_退職年度_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.Fra_ソート = New System.Windows.Forms.GroupBox()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me.lst_ソート = New System.Windows.Forms.ListBox()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me.pfgrd_退職報償者 = New clsGrid.DataGridViewEx()
        Me.選択 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カナ氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所属 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.団体名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.消防団名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.年齢 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職年月 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.勤務年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.勤務月 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.cmd_ファイル出力 = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me._imdte_退職年度_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_退職年度_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Fra_ソート.SuspendLayout()
        CType(Me.pfgrd_退職報償者, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(893, 612)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 13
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
        Me.cmd_名簿メニュー.Location = New System.Drawing.Point(798, 612)
        Me.cmd_名簿メニュー.Name = "cmd_名簿メニュー"
        Me.cmd_名簿メニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_名簿メニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_名簿メニュー.TabIndex = 12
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
        Me.cmd_クリア.Location = New System.Drawing.Point(104, 612)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 11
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
        Me.cmd_全解除.Location = New System.Drawing.Point(893, 219)
        Me.cmd_全解除.Name = "cmd_全解除"
        Me.cmd_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全解除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全解除.TabIndex = 8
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
        Me.cmd_全選択.Location = New System.Drawing.Point(893, 156)
        Me.cmd_全選択.Name = "cmd_全選択"
        Me.cmd_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全選択.TabIndex = 7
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
        Me.cmd_検索.Location = New System.Drawing.Point(893, 93)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 5
        Me.cmd_検索.Text = "検  索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        '_imdte_退職年度_1
        '
        Me._imdte_退職年度_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_退職年度_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年度_1.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.JapaneseEra
        DateEraYearDisplayField1.ShowLeadingZero = True
        Me._imdte_退職年度_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1})
        Me._imdte_退職年度_1.EditMode = GrapeCity.Win.Editors.EditMode.AlwaysInplace
        DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.JapaneseEra
        Me._imdte_退職年度_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1})
        Me._imdte_退職年度_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imdte_退職年度_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年度_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年度_1.Location = New System.Drawing.Point(136, 32)
        Me._imdte_退職年度_1.Name = "_imdte_退職年度_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年度_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年度_1, Me._imdte_退職年度_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年度_1.Size = New System.Drawing.Size(33, 21)
        Me._imdte_退職年度_1.TabIndex = 1
        Me._imdte_退職年度_1.Value = Nothing
        '
        '_imdte_退職年度_0
        '
        Me._imdte_退職年度_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_退職年度_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年度_0.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField2.Pattern = GrapeCity.Win.Editors.EraPattern.JapaneseEra
        DateEraYearDisplayField2.ShowLeadingZero = True
        Me._imdte_退職年度_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField2, DateEraYearDisplayField2})
        Me._imdte_退職年度_0.EditMode = GrapeCity.Win.Editors.EditMode.AlwaysInplace
        DateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.JapaneseEra
        Me._imdte_退職年度_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2})
        Me._imdte_退職年度_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imdte_退職年度_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年度_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年度_0.Location = New System.Drawing.Point(88, 32)
        Me._imdte_退職年度_0.Name = "_imdte_退職年度_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年度_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年度_0, Me._imdte_退職年度_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年度_0.Size = New System.Drawing.Size(33, 21)
        Me._imdte_退職年度_0.TabIndex = 0
        Me._imdte_退職年度_0.Value = Nothing
        '
        'Fra_ソート
        '
        Me.Fra_ソート.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_0)
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_1)
        Me.Fra_ソート.Controls.Add(Me.lst_ソート)
        Me.Fra_ソート.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_ソート.Location = New System.Drawing.Point(440, 24)
        Me.Fra_ソート.Name = "Fra_ソート"
        Me.Fra_ソート.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_ソート.Size = New System.Drawing.Size(137, 129)
        Me.Fra_ソート.TabIndex = 2
        Me.Fra_ソート.TabStop = False
        Me.Fra_ソート.Text = "ソート(整理)順"
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(104, 24)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_0.TabIndex = 3
        Me._cmd_移動_0.Text = "▲"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(104, 92)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_1.TabIndex = 4
        Me._cmd_移動_1.Text = "▼"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        'lst_ソート
        '
        Me.lst_ソート.BackColor = System.Drawing.SystemColors.Window
        Me.lst_ソート.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_ソート.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_ソート.Items.AddRange(New Object() {"勤務年数", "所属部門", "退職時の階級", "退職年月日", "生年月日", "団員番号", "カナ氏名"})
        Me.lst_ソート.Location = New System.Drawing.Point(8, 24)
        Me.lst_ソート.Name = "lst_ソート"
        Me.lst_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_ソート.Size = New System.Drawing.Size(89, 95)
        Me.lst_ソート.TabIndex = 2
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(584, 32)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(149, 17)
        Me.chk_印刷日.TabIndex = 14
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        Me.chk_印刷日.Visible = False
        '
        'pfgrd_退職報償者
        '
        Me.pfgrd_退職報償者.AllowUserToAddRows = False
        Me.pfgrd_退職報償者.AllowUserToDeleteRows = False
        Me.pfgrd_退職報償者.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_退職報償者.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_退職報償者.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_退職報償者.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.選択, Me.団員番号, Me.氏名, Me.カナ氏名, Me.所属, Me.メモ, Me.内部番号, Me.団体名, Me.消防団名, Me.階級, Me.区分, Me.年齢, Me.退職年月, Me.勤務年, Me.勤務月})
        Me.pfgrd_退職報償者.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_退職報償者.Location = New System.Drawing.Point(8, 156)
        Me.pfgrd_退職報償者.Name = "pfgrd_退職報償者"
        Me.pfgrd_退職報償者.ReadOnly = True
        Me.pfgrd_退職報償者.RowHeadersVisible = False
        Me.pfgrd_退職報償者.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_退職報償者.RowTemplate.Height = 21
        Me.pfgrd_退職報償者.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_退職報償者.Size = New System.Drawing.Size(875, 450)
        Me.pfgrd_退職報償者.StandardTab = True
        Me.pfgrd_退職報償者.TabIndex = 6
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
        Me.氏名.HeaderText = "氏" & Global.Microsoft.VisualBasic.ChrW(12288) & "名"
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
        Me.所属.HeaderText = "所" & Global.Microsoft.VisualBasic.ChrW(12288) & "属"
        Me.所属.Name = "所属"
        Me.所属.ReadOnly = True
        Me.所属.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属.Width = 180
        '
        'メモ
        '
        Me.メモ.HeaderText = "メ" & Global.Microsoft.VisualBasic.ChrW(12288) & "モ"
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
        '団体名
        '
        Me.団体名.HeaderText = "団体名"
        Me.団体名.Name = "団体名"
        Me.団体名.ReadOnly = True
        Me.団体名.Visible = False
        '
        '消防団名
        '
        Me.消防団名.HeaderText = "消防団名"
        Me.消防団名.Name = "消防団名"
        Me.消防団名.ReadOnly = True
        Me.消防団名.Visible = False
        '
        '階級
        '
        Me.階級.HeaderText = "階級"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.Visible = False
        '
        '区分
        '
        Me.区分.HeaderText = "区分"
        Me.区分.Name = "区分"
        Me.区分.ReadOnly = True
        Me.区分.Visible = False
        '
        '年齢
        '
        Me.年齢.HeaderText = "年齢"
        Me.年齢.Name = "年齢"
        Me.年齢.ReadOnly = True
        Me.年齢.Visible = False
        '
        '退職年月
        '
        Me.退職年月.HeaderText = "退職年月"
        Me.退職年月.Name = "退職年月"
        Me.退職年月.ReadOnly = True
        Me.退職年月.Visible = False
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
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 672)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(994, 17)
        Me.lbl_メッセージ.TabIndex = 20
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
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
        Me.lbl_システム名.TabIndex = 19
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
        Me.lbl_消防団名.TabIndex = 18
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(120, 36)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(17, 17)
        Me._Label2_3.TabIndex = 17
        Me._Label2_3.Text = "～"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(19, 32)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(69, 17)
        Me._Label1_1.TabIndex = 16
        Me._Label1_1.Text = "退職年度"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_処理名.TabIndex = 15
        Me.lbl_処理名.Text = "3.1.5　退職報償者(銀杯)推薦名簿"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmd_ファイル出力
        '
        Me.cmd_ファイル出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_ファイル出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ファイル出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ファイル出力.Image = CType(resources.GetObject("cmd_ファイル出力.Image"), System.Drawing.Image)
        Me.cmd_ファイル出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_ファイル出力.Location = New System.Drawing.Point(9, 612)
        Me.cmd_ファイル出力.Name = "cmd_ファイル出力"
        Me.cmd_ファイル出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ファイル出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_ファイル出力.TabIndex = 10
        Me.cmd_ファイル出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_ファイル出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_ファイル出力.UseVisualStyleBackColor = False
        '
        'frm3015名簿推薦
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
        Me.Controls.Add(Me._imdte_退職年度_1)
        Me.Controls.Add(Me._imdte_退職年度_0)
        Me.Controls.Add(Me.Fra_ソート)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.pfgrd_退職報償者)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(232, 134)
        Me.MaximizeBox = False
        Me.Name = "frm3015名簿推薦"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me._imdte_退職年度_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_退職年度_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fra_ソート.ResumeLayout(False)
        CType(Me.pfgrd_退職報償者, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmd_ファイル出力 As System.Windows.Forms.Button
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents 選択 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents カナ氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メモ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 団体名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 消防団名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 年齢 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職年月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勤務年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勤務月 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
