Partial Class frm2020階級情報
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2020階級情報))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.imtxt_基礎階級 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._cmd_戻る_98 = New System.Windows.Forms.Button()
        Me._cmd_戻る_0 = New System.Windows.Forms.Button()
        Me._cmd_戻る_1 = New System.Windows.Forms.Button()
        Me.cmd_登録 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me._Frame1_1 = New System.Windows.Forms.GroupBox()
        Me._cmd_新規_1 = New System.Windows.Forms.Button()
        Me._cmd_選択_1 = New System.Windows.Forms.Button()
        Me.pfgrd_除算情報 = New clsGrid.DataGridViewEx()
        Me.自除算期間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.至除算期間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.除算理由 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Frame1_2 = New System.Windows.Forms.GroupBox()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.cbo_銀杯支給区分 = New System.Windows.Forms.ComboBox()
        Me.cbo_銀杯年月日 = New System.Windows.Forms.ComboBox()
        Me._cmd_新規_2 = New System.Windows.Forms.Button()
        Me._cmd_選択_2 = New System.Windows.Forms.Button()
        Me.pfgrd_支給情報 = New clsGrid.DataGridViewEx()
        Me.請求作業日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.請求基礎階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.請求勤務年数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.請求金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支給日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支給区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支給基礎階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支給勤務年数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支給金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.自勤務年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.明細番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Frame1_0 = New System.Windows.Forms.GroupBox()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me._cmd_新規_0 = New System.Windows.Forms.Button()
        Me._cmd_選択_0 = New System.Windows.Forms.Button()
        Me.imtxt_氏名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_団員番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.pfgrd_勤務情報 = New clsGrid.DataGridViewEx()
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.再入 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.自勤務期間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.至勤務期間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.退職事由 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Label1_30 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.imtxt_勤務年 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_勤務月 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_除算年 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_除算月 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_基礎勤務年 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_基礎勤務月 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_29 = New System.Windows.Forms.Label()
        Me._Label1_32 = New System.Windows.Forms.Label()
        Me._Label1_33 = New System.Windows.Forms.Label()
        Me._Label1_34 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imtxt_基礎階級, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfgrd_除算情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame1_2.SuspendLayout()
        CType(Me.pfgrd_支給情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfgrd_勤務情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_勤務年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_勤務月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_除算年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_除算月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_基礎勤務年, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_基礎勤務月, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imtxt_基礎階級
        '
        Me.imtxt_基礎階級.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_基礎階級.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_基礎階級.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_基礎階級.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_基礎階級.Location = New System.Drawing.Point(679, 576)
        Me.imtxt_基礎階級.Name = "imtxt_基礎階級"
        Me.imtxt_基礎階級.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_基礎階級, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_基礎階級}, New String() {"ShortcutClear"}))
        Me.imtxt_基礎階級.Size = New System.Drawing.Size(89, 21)
        Me.imtxt_基礎階級.TabIndex = 39
        Me.imtxt_基礎階級.TabStop = False
        '
        '_cmd_戻る_98
        '
        Me._cmd_戻る_98.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_戻る_98.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_戻る_98.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_戻る_98.Image = CType(resources.GetObject("_cmd_戻る_98.Image"), System.Drawing.Image)
        Me._cmd_戻る_98.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me._cmd_戻る_98.Location = New System.Drawing.Point(893, 608)
        Me._cmd_戻る_98.Name = "_cmd_戻る_98"
        Me._cmd_戻る_98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_戻る_98.Size = New System.Drawing.Size(89, 57)
        Me._cmd_戻る_98.TabIndex = 14
        Me._cmd_戻る_98.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me._cmd_戻る_98.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd_戻る_98.UseVisualStyleBackColor = False
        '
        '_cmd_戻る_0
        '
        Me._cmd_戻る_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_戻る_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_戻る_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_戻る_0.Image = CType(resources.GetObject("_cmd_戻る_0.Image"), System.Drawing.Image)
        Me._cmd_戻る_0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me._cmd_戻る_0.Location = New System.Drawing.Point(701, 608)
        Me._cmd_戻る_0.Name = "_cmd_戻る_0"
        Me._cmd_戻る_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_戻る_0.Size = New System.Drawing.Size(89, 57)
        Me._cmd_戻る_0.TabIndex = 12
        Me._cmd_戻る_0.Text = "個人情報"
        Me._cmd_戻る_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd_戻る_0.UseVisualStyleBackColor = False
        '
        '_cmd_戻る_1
        '
        Me._cmd_戻る_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_戻る_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_戻る_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_戻る_1.Image = CType(resources.GetObject("_cmd_戻る_1.Image"), System.Drawing.Image)
        Me._cmd_戻る_1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me._cmd_戻る_1.Location = New System.Drawing.Point(797, 608)
        Me._cmd_戻る_1.Name = "_cmd_戻る_1"
        Me._cmd_戻る_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_戻る_1.Size = New System.Drawing.Size(89, 57)
        Me._cmd_戻る_1.TabIndex = 13
        Me._cmd_戻る_1.Text = "表彰情報"
        Me._cmd_戻る_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd_戻る_1.UseVisualStyleBackColor = False
        '
        'cmd_登録
        '
        Me.cmd_登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_登録.Image = CType(resources.GetObject("cmd_登録.Image"), System.Drawing.Image)
        Me.cmd_登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_登録.Location = New System.Drawing.Point(104, 608)
        Me.cmd_登録.Name = "cmd_登録"
        Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
        Me.cmd_登録.TabIndex = 11
        Me.cmd_登録.Text = "登　録"
        Me.cmd_登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_登録.UseVisualStyleBackColor = False
        '
        'cmd_検索
        '
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(8, 608)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 0
        Me.cmd_検索.Text = "検　索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        '_Frame1_1
        '
        Me._Frame1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_1.Location = New System.Drawing.Point(8, 402)
        Me._Frame1_1.Name = "_Frame1_1"
        Me._Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_1.Size = New System.Drawing.Size(409, 171)
        Me._Frame1_1.TabIndex = 2
        Me._Frame1_1.TabStop = False
        Me._Frame1_1.Text = "除算情報"
        '
        '_cmd_新規_1
        '
        Me._cmd_新規_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_新規_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_新規_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me._cmd_新規_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_新規_1.Location = New System.Drawing.Point(217, 411)
        Me._cmd_新規_1.Name = "_cmd_新規_1"
        Me._cmd_新規_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_新規_1.Size = New System.Drawing.Size(90, 25)
        Me._cmd_新規_1.TabIndex = 5
        Me._cmd_新規_1.Text = "◎　新　規"
        Me._cmd_新規_1.UseVisualStyleBackColor = False
        '
        '_cmd_選択_1
        '
        Me._cmd_選択_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_選択_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_選択_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me._cmd_選択_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_選択_1.Location = New System.Drawing.Point(313, 411)
        Me._cmd_選択_1.Name = "_cmd_選択_1"
        Me._cmd_選択_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_選択_1.Size = New System.Drawing.Size(90, 25)
        Me._cmd_選択_1.TabIndex = 6
        Me._cmd_選択_1.Text = "▽　選　択"
        Me._cmd_選択_1.UseVisualStyleBackColor = False
        '
        'pfgrd_除算情報
        '
        Me.pfgrd_除算情報.AllowUserToAddRows = False
        Me.pfgrd_除算情報.AllowUserToDeleteRows = False
        Me.pfgrd_除算情報.AllowUserToResizeRows = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pfgrd_除算情報.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.pfgrd_除算情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_除算情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.自除算期間, Me.至除算期間, Me.除算理由})
        Me.pfgrd_除算情報.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_除算情報.Location = New System.Drawing.Point(24, 442)
        Me.pfgrd_除算情報.MultiSelect = False
        Me.pfgrd_除算情報.Name = "pfgrd_除算情報"
        Me.pfgrd_除算情報.ReadOnly = True
        Me.pfgrd_除算情報.RowHeadersVisible = False
        Me.pfgrd_除算情報.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_除算情報.RowTemplate.Height = 21
        Me.pfgrd_除算情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_除算情報.Size = New System.Drawing.Size(379, 120)
        Me.pfgrd_除算情報.StandardTab = True
        Me.pfgrd_除算情報.TabIndex = 16
        '
        '自除算期間
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.自除算期間.DefaultCellStyle = DataGridViewCellStyle31
        Me.自除算期間.HeaderText = "除算期間(自)"
        Me.自除算期間.Name = "自除算期間"
        Me.自除算期間.ReadOnly = True
        Me.自除算期間.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '至除算期間
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.至除算期間.DefaultCellStyle = DataGridViewCellStyle18
        Me.至除算期間.HeaderText = "除算期間(至)"
        Me.至除算期間.Name = "至除算期間"
        Me.至除算期間.ReadOnly = True
        Me.至除算期間.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '除算理由
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.除算理由.DefaultCellStyle = DataGridViewCellStyle19
        Me.除算理由.HeaderText = "除算理由"
        Me.除算理由.Name = "除算理由"
        Me.除算理由.ReadOnly = True
        Me.除算理由.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.除算理由.Width = 159
        '
        '_Frame1_2
        '
        Me._Frame1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_2.Controls.Add(Me._Label1_0)
        Me._Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_2.Location = New System.Drawing.Point(423, 402)
        Me._Frame1_2.Name = "_Frame1_2"
        Me._Frame1_2.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_2.Size = New System.Drawing.Size(559, 171)
        Me._Frame1_2.TabIndex = 3
        Me._Frame1_2.TabStop = False
        Me._Frame1_2.Text = "支給情報"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(314, 147)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(41, 13)
        Me._Label1_0.TabIndex = 48
        Me._Label1_0.Text = "区分"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbo_銀杯支給区分
        '
        Me.cbo_銀杯支給区分.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_銀杯支給区分.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_銀杯支給区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_銀杯支給区分.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_銀杯支給区分.Location = New System.Drawing.Point(784, 546)
        Me.cbo_銀杯支給区分.Name = "cbo_銀杯支給区分"
        Me.cbo_銀杯支給区分.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_銀杯支給区分.Size = New System.Drawing.Size(61, 21)
        Me.cbo_銀杯支給区分.TabIndex = 10
        '
        'cbo_銀杯年月日
        '
        Me.cbo_銀杯年月日.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_銀杯年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_銀杯年月日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_銀杯年月日.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_銀杯年月日.Location = New System.Drawing.Point(634, 546)
        Me.cbo_銀杯年月日.Name = "cbo_銀杯年月日"
        Me.cbo_銀杯年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_銀杯年月日.Size = New System.Drawing.Size(97, 21)
        Me.cbo_銀杯年月日.TabIndex = 9
        '
        '_cmd_新規_2
        '
        Me._cmd_新規_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_新規_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_新規_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_新規_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_新規_2.Location = New System.Drawing.Point(780, 411)
        Me._cmd_新規_2.Name = "_cmd_新規_2"
        Me._cmd_新規_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_新規_2.Size = New System.Drawing.Size(90, 25)
        Me._cmd_新規_2.TabIndex = 7
        Me._cmd_新規_2.Text = "◎　新　規"
        Me._cmd_新規_2.UseVisualStyleBackColor = False
        '
        '_cmd_選択_2
        '
        Me._cmd_選択_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_選択_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_選択_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me._cmd_選択_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_選択_2.Location = New System.Drawing.Point(876, 411)
        Me._cmd_選択_2.Name = "_cmd_選択_2"
        Me._cmd_選択_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_選択_2.Size = New System.Drawing.Size(90, 25)
        Me._cmd_選択_2.TabIndex = 8
        Me._cmd_選択_2.Text = "▽　選　択"
        Me._cmd_選択_2.UseVisualStyleBackColor = False
        '
        'pfgrd_支給情報
        '
        Me.pfgrd_支給情報.AllowUserToAddRows = False
        Me.pfgrd_支給情報.AllowUserToDeleteRows = False
        Me.pfgrd_支給情報.AllowUserToResizeRows = False
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_支給情報.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.pfgrd_支給情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_支給情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.請求作業日, Me.請求基礎階級, Me.請求勤務年数, Me.請求金額, Me.支給日, Me.支給区分, Me.支給基礎階級, Me.支給勤務年数, Me.支給金額, Me.自勤務年月日, Me.明細番号})
        Me.pfgrd_支給情報.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_支給情報.Location = New System.Drawing.Point(440, 442)
        Me.pfgrd_支給情報.MultiSelect = False
        Me.pfgrd_支給情報.Name = "pfgrd_支給情報"
        Me.pfgrd_支給情報.ReadOnly = True
        Me.pfgrd_支給情報.RowHeadersVisible = False
        Me.pfgrd_支給情報.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_支給情報.RowTemplate.Height = 21
        Me.pfgrd_支給情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_支給情報.Size = New System.Drawing.Size(528, 98)
        Me.pfgrd_支給情報.StandardTab = True
        Me.pfgrd_支給情報.TabIndex = 17
        '
        '請求作業日
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.請求作業日.DefaultCellStyle = DataGridViewCellStyle25
        Me.請求作業日.HeaderText = "請求作業日"
        Me.請求作業日.Name = "請求作業日"
        Me.請求作業日.ReadOnly = True
        Me.請求作業日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '請求基礎階級
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.請求基礎階級.DefaultCellStyle = DataGridViewCellStyle30
        Me.請求基礎階級.HeaderText = "請求基礎階級"
        Me.請求基礎階級.Name = "請求基礎階級"
        Me.請求基礎階級.ReadOnly = True
        Me.請求基礎階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '請求勤務年数
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.請求勤務年数.DefaultCellStyle = DataGridViewCellStyle6
        Me.請求勤務年数.HeaderText = "請求勤務年数"
        Me.請求勤務年数.Name = "請求勤務年数"
        Me.請求勤務年数.ReadOnly = True
        Me.請求勤務年数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '請求金額
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.請求金額.DefaultCellStyle = DataGridViewCellStyle7
        Me.請求金額.HeaderText = "請求金額"
        Me.請求金額.Name = "請求金額"
        Me.請求金額.ReadOnly = True
        Me.請求金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '支給日
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.支給日.DefaultCellStyle = DataGridViewCellStyle20
        Me.支給日.HeaderText = "支給日"
        Me.支給日.Name = "支給日"
        Me.支給日.ReadOnly = True
        Me.支給日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '支給区分
        '
        Me.支給区分.HeaderText = ""
        Me.支給区分.Name = "支給区分"
        Me.支給区分.ReadOnly = True
        Me.支給区分.Visible = False
        '
        '支給基礎階級
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.支給基礎階級.DefaultCellStyle = DataGridViewCellStyle21
        Me.支給基礎階級.HeaderText = "支給基礎階級"
        Me.支給基礎階級.Name = "支給基礎階級"
        Me.支給基礎階級.ReadOnly = True
        Me.支給基礎階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '支給勤務年数
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.支給勤務年数.DefaultCellStyle = DataGridViewCellStyle22
        Me.支給勤務年数.HeaderText = "支給勤務年数"
        Me.支給勤務年数.Name = "支給勤務年数"
        Me.支給勤務年数.ReadOnly = True
        Me.支給勤務年数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '支給金額
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N0"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.支給金額.DefaultCellStyle = DataGridViewCellStyle23
        Me.支給金額.HeaderText = "支給金額"
        Me.支給金額.Name = "支給金額"
        Me.支給金額.ReadOnly = True
        Me.支給金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '自勤務年月日
        '
        Me.自勤務年月日.HeaderText = "自勤務年月日"
        Me.自勤務年月日.Name = "自勤務年月日"
        Me.自勤務年月日.ReadOnly = True
        Me.自勤務年月日.Visible = False
        '
        '明細番号
        '
        Me.明細番号.HeaderText = "明細番号"
        Me.明細番号.Name = "明細番号"
        Me.明細番号.ReadOnly = True
        Me.明細番号.Visible = False
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(436, 549)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(120, 13)
        Me._Label1_9.TabIndex = 47
        Me._Label1_9.Text = "銀杯授与実績："
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(551, 549)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(80, 13)
        Me._Label1_8.TabIndex = 46
        Me._Label1_8.Text = "退職年月日"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame1_0
        '
        Me._Frame1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_0.Location = New System.Drawing.Point(8, 24)
        Me._Frame1_0.Name = "_Frame1_0"
        Me._Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_0.Size = New System.Drawing.Size(974, 372)
        Me._Frame1_0.TabIndex = 1
        Me._Frame1_0.TabStop = False
        Me._Frame1_0.Text = "勤務情報"
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(178, 40)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_1.TabIndex = 2
        Me._cmd_移動_1.Text = "≫"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(98, 40)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_0.TabIndex = 1
        Me._cmd_移動_0.Text = "≪"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        '_cmd_新規_0
        '
        Me._cmd_新規_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_新規_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_新規_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_新規_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_新規_0.Location = New System.Drawing.Point(782, 39)
        Me._cmd_新規_0.Name = "_cmd_新規_0"
        Me._cmd_新規_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_新規_0.Size = New System.Drawing.Size(90, 25)
        Me._cmd_新規_0.TabIndex = 3
        Me._cmd_新規_0.Text = "◎　新　規"
        Me._cmd_新規_0.UseVisualStyleBackColor = False
        '
        '_cmd_選択_0
        '
        Me._cmd_選択_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_選択_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_選択_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_選択_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_選択_0.Location = New System.Drawing.Point(878, 39)
        Me._cmd_選択_0.Name = "_cmd_選択_0"
        Me._cmd_選択_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_選択_0.Size = New System.Drawing.Size(90, 25)
        Me._cmd_選択_0.TabIndex = 4
        Me._cmd_選択_0.Text = "▽　選　択"
        Me._cmd_選択_0.UseVisualStyleBackColor = False
        '
        'imtxt_氏名
        '
        Me.imtxt_氏名.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_氏名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_氏名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_氏名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_氏名.Format = "Ｚ"
        Me.imtxt_氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_氏名.Location = New System.Drawing.Point(258, 40)
        Me.imtxt_氏名.MaxLength = 26
        Me.imtxt_氏名.Name = "imtxt_氏名"
        Me.imtxt_氏名.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_氏名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_氏名}, New String() {"ShortcutClear"}))
        Me.imtxt_氏名.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_氏名.TabIndex = 37
        Me.imtxt_氏名.TabStop = False
        '
        'imtxt_団員番号
        '
        Me.imtxt_団員番号.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_団員番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_団員番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_団員番号.Format = "H"
        Me.imtxt_団員番号.Location = New System.Drawing.Point(122, 40)
        Me.imtxt_団員番号.Name = "imtxt_団員番号"
        Me.imtxt_団員番号.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_団員番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団員番号}, New String() {"ShortcutClear"}))
        Me.imtxt_団員番号.Size = New System.Drawing.Size(49, 21)
        Me.imtxt_団員番号.TabIndex = 38
        Me.imtxt_団員番号.TabStop = False
        '
        'pfgrd_勤務情報
        '
        Me.pfgrd_勤務情報.AllowUserToAddRows = False
        Me.pfgrd_勤務情報.AllowUserToDeleteRows = False
        Me.pfgrd_勤務情報.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_勤務情報.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_勤務情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_勤務情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.階級, Me.再入, Me.自勤務期間, Me.至勤務期間, Me.退職, Me.退職事由})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pfgrd_勤務情報.DefaultCellStyle = DataGridViewCellStyle2
        Me.pfgrd_勤務情報.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_勤務情報.Location = New System.Drawing.Point(24, 64)
        Me.pfgrd_勤務情報.MultiSelect = False
        Me.pfgrd_勤務情報.Name = "pfgrd_勤務情報"
        Me.pfgrd_勤務情報.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_勤務情報.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.pfgrd_勤務情報.RowHeadersVisible = False
        Me.pfgrd_勤務情報.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_勤務情報.RowTemplate.Height = 21
        Me.pfgrd_勤務情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_勤務情報.Size = New System.Drawing.Size(943, 329)
        Me.pfgrd_勤務情報.StandardTab = True
        Me.pfgrd_勤務情報.TabIndex = 15
        '
        '階級
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.階級.DefaultCellStyle = DataGridViewCellStyle4
        Me.階級.HeaderText = "階　級"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.階級.Width = 200
        '
        '再入
        '
        Me.再入.HeaderText = "再入"
        Me.再入.Name = "再入"
        Me.再入.ReadOnly = True
        Me.再入.Width = 41
        '
        '自勤務期間
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.自勤務期間.DefaultCellStyle = DataGridViewCellStyle5
        Me.自勤務期間.HeaderText = "勤務期間(自)"
        Me.自勤務期間.Name = "自勤務期間"
        Me.自勤務期間.ReadOnly = True
        Me.自勤務期間.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.自勤務期間.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.自勤務期間.Width = 97
        '
        '至勤務期間
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.至勤務期間.DefaultCellStyle = DataGridViewCellStyle8
        Me.至勤務期間.HeaderText = "勤務期間(至)"
        Me.至勤務期間.Name = "至勤務期間"
        Me.至勤務期間.ReadOnly = True
        Me.至勤務期間.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.至勤務期間.Width = 97
        '
        '退職
        '
        Me.退職.HeaderText = "退職"
        Me.退職.Name = "退職"
        Me.退職.ReadOnly = True
        Me.退職.Width = 41
        '
        '退職事由
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.退職事由.DefaultCellStyle = DataGridViewCellStyle9
        Me.退職事由.HeaderText = "退職事由"
        Me.退職事由.Name = "退職事由"
        Me.退職事由.ReadOnly = True
        Me.退職事由.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.退職事由.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職事由.Width = 447
        '
        '_Label1_30
        '
        Me._Label1_30.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_30.Location = New System.Drawing.Point(21, 42)
        Me._Label1_30.Name = "_Label1_30"
        Me._Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_30.Size = New System.Drawing.Size(76, 17)
        Me._Label1_30.TabIndex = 20
        Me._Label1_30.Text = "団員番号"
        Me._Label1_30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(203, 42)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(49, 17)
        Me._Label1_2.TabIndex = 19
        Me._Label1_2.Text = "氏　名"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'imtxt_勤務年
        '
        Me.imtxt_勤務年.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_勤務年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_勤務年.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_勤務年.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_勤務年.Format = "H"
        Me.imtxt_勤務年.Location = New System.Drawing.Point(76, 576)
        Me.imtxt_勤務年.Name = "imtxt_勤務年"
        Me.imtxt_勤務年.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_勤務年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_勤務年}, New String() {"ShortcutClear"}))
        Me.imtxt_勤務年.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_勤務年.TabIndex = 40
        Me.imtxt_勤務年.TabStop = False
        '
        'imtxt_勤務月
        '
        Me.imtxt_勤務月.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_勤務月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_勤務月.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_勤務月.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_勤務月.Format = "H"
        Me.imtxt_勤務月.Location = New System.Drawing.Point(120, 576)
        Me.imtxt_勤務月.Name = "imtxt_勤務月"
        Me.imtxt_勤務月.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_勤務月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_勤務月}, New String() {"ShortcutClear"}))
        Me.imtxt_勤務月.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_勤務月.TabIndex = 41
        Me.imtxt_勤務月.TabStop = False
        '
        'imtxt_除算年
        '
        Me.imtxt_除算年.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_除算年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_除算年.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_除算年.Format = "H"
        Me.imtxt_除算年.Location = New System.Drawing.Point(262, 576)
        Me.imtxt_除算年.Name = "imtxt_除算年"
        Me.imtxt_除算年.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_除算年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_除算年}, New String() {"ShortcutClear"}))
        Me.imtxt_除算年.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_除算年.TabIndex = 42
        Me.imtxt_除算年.TabStop = False
        '
        'imtxt_除算月
        '
        Me.imtxt_除算月.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_除算月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_除算月.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_除算月.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_除算月.Format = "H"
        Me.imtxt_除算月.Location = New System.Drawing.Point(306, 576)
        Me.imtxt_除算月.Name = "imtxt_除算月"
        Me.imtxt_除算月.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_除算月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_除算月}, New String() {"ShortcutClear"}))
        Me.imtxt_除算月.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_除算月.TabIndex = 43
        Me.imtxt_除算月.TabStop = False
        '
        'imtxt_基礎勤務年
        '
        Me.imtxt_基礎勤務年.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_基礎勤務年.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_基礎勤務年.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_基礎勤務年.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_基礎勤務年.Format = "H"
        Me.imtxt_基礎勤務年.Location = New System.Drawing.Point(483, 576)
        Me.imtxt_基礎勤務年.Name = "imtxt_基礎勤務年"
        Me.imtxt_基礎勤務年.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_基礎勤務年, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_基礎勤務年}, New String() {"ShortcutClear"}))
        Me.imtxt_基礎勤務年.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_基礎勤務年.TabIndex = 44
        Me.imtxt_基礎勤務年.TabStop = False
        '
        'imtxt_基礎勤務月
        '
        Me.imtxt_基礎勤務月.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imtxt_基礎勤務月.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imtxt_基礎勤務月.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_基礎勤務月.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_基礎勤務月.Format = "H"
        Me.imtxt_基礎勤務月.Location = New System.Drawing.Point(527, 576)
        Me.imtxt_基礎勤務月.Name = "imtxt_基礎勤務月"
        Me.imtxt_基礎勤務月.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imtxt_基礎勤務月, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_基礎勤務月}, New String() {"ShortcutClear"}))
        Me.imtxt_基礎勤務月.Size = New System.Drawing.Size(25, 21)
        Me.imtxt_基礎勤務月.TabIndex = 45
        Me.imtxt_基礎勤務月.TabStop = False
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(290, 580)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(17, 17)
        Me._Label1_7.TabIndex = 36
        Me._Label1_7.Text = "年"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(335, 580)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(39, 17)
        Me._Label1_6.TabIndex = 35
        Me._Label1_6.Text = "ヶ月"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(199, 580)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(65, 17)
        Me._Label1_5.TabIndex = 34
        Me._Label1_5.Text = "除算年数"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(101, 580)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(17, 17)
        Me._Label1_3.TabIndex = 33
        Me._Label1_3.Text = "年"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(144, 580)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(37, 17)
        Me._Label1_4.TabIndex = 32
        Me._Label1_4.Text = "ヶ月"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(12, 580)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(65, 17)
        Me._Label1_1.TabIndex = 31
        Me._Label1_1.Text = "勤務年数"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_29
        '
        Me._Label1_29.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_29.Location = New System.Drawing.Point(385, 580)
        Me._Label1_29.Name = "_Label1_29"
        Me._Label1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_29.Size = New System.Drawing.Size(97, 17)
        Me._Label1_29.TabIndex = 30
        Me._Label1_29.Text = "基礎勤務年数"
        Me._Label1_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_32
        '
        Me._Label1_32.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_32.Location = New System.Drawing.Point(555, 580)
        Me._Label1_32.Name = "_Label1_32"
        Me._Label1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_32.Size = New System.Drawing.Size(40, 17)
        Me._Label1_32.TabIndex = 29
        Me._Label1_32.Text = "ヶ月"
        '
        '_Label1_33
        '
        Me._Label1_33.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_33.Location = New System.Drawing.Point(509, 580)
        Me._Label1_33.Name = "_Label1_33"
        Me._Label1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_33.Size = New System.Drawing.Size(17, 17)
        Me._Label1_33.TabIndex = 28
        Me._Label1_33.Text = "年"
        '
        '_Label1_34
        '
        Me._Label1_34.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_34.Location = New System.Drawing.Point(615, 580)
        Me._Label1_34.Name = "_Label1_34"
        Me._Label1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_34.Size = New System.Drawing.Size(65, 17)
        Me._Label1_34.TabIndex = 27
        Me._Label1_34.Text = "基礎階級"
        Me._Label1_34.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_消防団名.TabIndex = 24
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_処理名.TabIndex = 23
        Me.lbl_処理名.Text = "2.2　階級情報"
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
        Me._Label2_0.TabIndex = 22
        Me._Label2_0.Text = "新退職報償金システム"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'frm2020階級情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me._cmd_移動_1)
        Me.Controls.Add(Me.cbo_銀杯支給区分)
        Me.Controls.Add(Me._cmd_移動_0)
        Me.Controls.Add(Me._cmd_新規_1)
        Me.Controls.Add(Me._cmd_新規_0)
        Me.Controls.Add(Me.cbo_銀杯年月日)
        Me.Controls.Add(Me._cmd_選択_0)
        Me.Controls.Add(Me.imtxt_基礎階級)
        Me.Controls.Add(Me.imtxt_氏名)
        Me.Controls.Add(Me._cmd_新規_2)
        Me.Controls.Add(Me.imtxt_団員番号)
        Me.Controls.Add(Me._cmd_選択_1)
        Me.Controls.Add(Me.pfgrd_勤務情報)
        Me.Controls.Add(Me._Label1_30)
        Me.Controls.Add(Me._cmd_選択_2)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._cmd_戻る_98)
        Me.Controls.Add(Me.pfgrd_支給情報)
        Me.Controls.Add(Me.pfgrd_除算情報)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._cmd_戻る_0)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._cmd_戻る_1)
        Me.Controls.Add(Me.cmd_登録)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.imtxt_勤務年)
        Me.Controls.Add(Me.imtxt_勤務月)
        Me.Controls.Add(Me.imtxt_除算年)
        Me.Controls.Add(Me.imtxt_除算月)
        Me.Controls.Add(Me.imtxt_基礎勤務年)
        Me.Controls.Add(Me.imtxt_基礎勤務月)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_29)
        Me.Controls.Add(Me._Label1_32)
        Me.Controls.Add(Me._Label1_33)
        Me.Controls.Add(Me._Label1_34)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me._Frame1_1)
        Me.Controls.Add(Me._Frame1_2)
        Me.Controls.Add(Me._Frame1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(78, 258)
        Me.MaximizeBox = False
        Me.Name = "frm2020階級情報"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imtxt_基礎階級, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pfgrd_除算情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame1_2.ResumeLayout(False)
        CType(Me.pfgrd_支給情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pfgrd_勤務情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_勤務年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_勤務月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_除算年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_除算月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_基礎勤務年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_基礎勤務月, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
