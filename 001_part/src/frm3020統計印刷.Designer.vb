Partial Class frm3020統計印刷
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3020統計印刷))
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
        Dim DateEraDisplayField3 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField3 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField3 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField3 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField4 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField4 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField7 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField4 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField8 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField4 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField4 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField4 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField4 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField4 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField9 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField5 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField10 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField5 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField5 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField5 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField5 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField5 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField6 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField6 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField11 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField6 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField12 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField6 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField6 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField6 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField6 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField6 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField7 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField7 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField13 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField7 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField14 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField7 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField7 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField7 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField13 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField7 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField14 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField7 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField8 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField8 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField15 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField8 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField16 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField8 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField8 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField8 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField15 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField8 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField16 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField8 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField9 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField9 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField17 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField9 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField18 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField9 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField9 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField9 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField17 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField9 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField18 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField9 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me._Frame2_5 = New System.Windows.Forms.GroupBox()
        Me.cmd_所属出力 = New System.Windows.Forms.Button()
        Me.imdte_所属基準日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_13 = New System.Windows.Forms.Label()
        Me._Label2_10 = New System.Windows.Forms.Label()
        Me._Frame2_4 = New System.Windows.Forms.GroupBox()
        Me.cmd_新任状況出力 = New System.Windows.Forms.Button()
        Me._imdte_入団日付_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_入団日付_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Frame2_2 = New System.Windows.Forms.GroupBox()
        Me.cmd_在職出力 = New System.Windows.Forms.Button()
        Me.imdte_在職年基準日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_12 = New System.Windows.Forms.Label()
        Me._Label2_9 = New System.Windows.Forms.Label()
        Me._Frame2_0 = New System.Windows.Forms.GroupBox()
        Me.cmd_表彰状況出力 = New System.Windows.Forms.Button()
        Me._imdte_授与年月日_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_授与年月日_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Frame2_1 = New System.Windows.Forms.GroupBox()
        Me.cmd_退職状況出力 = New System.Windows.Forms.Button()
        Me._imdte_退職年月日_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_退職年月日_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Label2_5 = New System.Windows.Forms.Label()
        Me._Frame2_3 = New System.Windows.Forms.GroupBox()
        Me.cmd_年齢別出力 = New System.Windows.Forms.Button()
        Me.imdte_年齢別基準日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label2_11 = New System.Windows.Forms.Label()
        Me._Label2_29 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me._Frame2_5.SuspendLayout()
        CType(Me.imdte_所属基準日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_4.SuspendLayout()
        CType(Me._imdte_入団日付_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_入団日付_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_2.SuspendLayout()
        CType(Me.imdte_在職年基準日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_0.SuspendLayout()
        CType(Me._imdte_授与年月日_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_授与年月日_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_1.SuspendLayout()
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_3.SuspendLayout()
        CType(Me.imdte_年齢別基準日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(608, 424)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(97, 57)
        Me.cmd_メインメニュー.TabIndex = 0
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(576, 24)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(145, 17)
        Me.chk_印刷日.TabIndex = 7
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        Me.chk_印刷日.Visible = False
        '
        '_Frame2_5
        '
        Me._Frame2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_5.Controls.Add(Me.cmd_所属出力)
        Me._Frame2_5.Controls.Add(Me.imdte_所属基準日)
        Me._Frame2_5.Controls.Add(Me._Label2_13)
        Me._Frame2_5.Controls.Add(Me._Label2_10)
        Me._Frame2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_5.Location = New System.Drawing.Point(368, 296)
        Me._Frame2_5.Name = "_Frame2_5"
        Me._Frame2_5.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_5.Size = New System.Drawing.Size(337, 121)
        Me._Frame2_5.TabIndex = 6
        Me._Frame2_5.TabStop = False
        Me._Frame2_5.Text = "所属部門別職業調"
        '
        'cmd_所属出力
        '
        Me.cmd_所属出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_所属出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_所属出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_所属出力.Image = CType(resources.GetObject("cmd_所属出力.Image"), System.Drawing.Image)
        Me.cmd_所属出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_所属出力.Location = New System.Drawing.Point(232, 56)
        Me.cmd_所属出力.Name = "cmd_所属出力"
        Me.cmd_所属出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_所属出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_所属出力.TabIndex = 3
        Me.cmd_所属出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_所属出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_所属出力.UseVisualStyleBackColor = False
        '
        'imdte_所属基準日
        '
        DateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField1.Text = "/"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "/"
        DateDayDisplayField1.ShowLeadingZero = True
        Me.imdte_所属基準日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField1, DateMonthDisplayField1, DateLiteralDisplayField2, DateDayDisplayField1})
        DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField1.Text = "/"
        DateLiteralField2.Text = "/"
        Me.imdte_所属基準日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.imdte_所属基準日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_所属基準日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_所属基準日.Location = New System.Drawing.Point(110, 24)
        Me.imdte_所属基準日.Name = "imdte_所属基準日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_所属基準日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_所属基準日, Me.imdte_所属基準日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_所属基準日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_所属基準日.TabIndex = 1
        Me.imdte_所属基準日.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_13
        '
        Me._Label2_13.AutoSize = True
        Me._Label2_13.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_13.Location = New System.Drawing.Point(188, 24)
        Me._Label2_13.Name = "_Label2_13"
        Me._Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_13.Size = New System.Drawing.Size(35, 13)
        Me._Label2_13.TabIndex = 2
        Me._Label2_13.Text = "現在"
        Me._Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_10
        '
        Me._Label2_10.AutoSize = True
        Me._Label2_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_10.Location = New System.Drawing.Point(64, 24)
        Me._Label2_10.Name = "_Label2_10"
        Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_10.Size = New System.Drawing.Size(49, 13)
        Me._Label2_10.TabIndex = 0
        Me._Label2_10.Text = "基準日"
        Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame2_4
        '
        Me._Frame2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_4.Controls.Add(Me.cmd_新任状況出力)
        Me._Frame2_4.Controls.Add(Me._imdte_入団日付_1)
        Me._Frame2_4.Controls.Add(Me._imdte_入団日付_0)
        Me._Frame2_4.Controls.Add(Me._Label2_8)
        Me._Frame2_4.Controls.Add(Me._Label2_7)
        Me._Frame2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_4.Location = New System.Drawing.Point(368, 168)
        Me._Frame2_4.Name = "_Frame2_4"
        Me._Frame2_4.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_4.Size = New System.Drawing.Size(337, 121)
        Me._Frame2_4.TabIndex = 5
        Me._Frame2_4.TabStop = False
        Me._Frame2_4.Text = "消防団員の新任状況"
        '
        'cmd_新任状況出力
        '
        Me.cmd_新任状況出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_新任状況出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_新任状況出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_新任状況出力.Image = CType(resources.GetObject("cmd_新任状況出力.Image"), System.Drawing.Image)
        Me.cmd_新任状況出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_新任状況出力.Location = New System.Drawing.Point(232, 56)
        Me.cmd_新任状況出力.Name = "cmd_新任状況出力"
        Me.cmd_新任状況出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_新任状況出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_新任状況出力.TabIndex = 4
        Me.cmd_新任状況出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_新任状況出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_新任状況出力.UseVisualStyleBackColor = False
        '
        '_imdte_入団日付_1
        '
        DateEraDisplayField2.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "/"
        DateMonthDisplayField2.ShowLeadingZero = True
        DateLiteralDisplayField4.Text = "/"
        DateDayDisplayField2.ShowLeadingZero = True
        Me._imdte_入団日付_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField2, DateEraYearDisplayField2, DateLiteralDisplayField3, DateMonthDisplayField2, DateLiteralDisplayField4, DateDayDisplayField2})
        DateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField3.Text = "/"
        DateLiteralField4.Text = "/"
        Me._imdte_入団日付_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
        Me._imdte_入団日付_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_入団日付_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_入団日付_1.Location = New System.Drawing.Point(216, 24)
        Me._imdte_入団日付_1.Name = "_imdte_入団日付_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_入団日付_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_入団日付_1, Me._imdte_入団日付_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_入団日付_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_入団日付_1.TabIndex = 3
        Me._imdte_入団日付_1.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_imdte_入団日付_0
        '
        DateEraDisplayField3.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField3.ShowLeadingZero = True
        DateLiteralDisplayField5.Text = "/"
        DateMonthDisplayField3.ShowLeadingZero = True
        DateLiteralDisplayField6.Text = "/"
        DateDayDisplayField3.ShowLeadingZero = True
        Me._imdte_入団日付_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField3, DateEraYearDisplayField3, DateLiteralDisplayField5, DateMonthDisplayField3, DateLiteralDisplayField6, DateDayDisplayField3})
        DateEraField3.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField5.Text = "/"
        DateLiteralField6.Text = "/"
        Me._imdte_入団日付_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField3, DateEraYearField3, DateLiteralField5, DateMonthField3, DateLiteralField6, DateDayField3})
        Me._imdte_入団日付_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_入団日付_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_入団日付_0.Location = New System.Drawing.Point(110, 24)
        Me._imdte_入団日付_0.Name = "_imdte_入団日付_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_入団日付_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_入団日付_0, Me._imdte_入団日付_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_入団日付_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_入団日付_0.TabIndex = 1
        Me._imdte_入団日付_0.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_8
        '
        Me._Label2_8.AutoSize = True
        Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_8.Location = New System.Drawing.Point(191, 25)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(21, 13)
        Me._Label2_8.TabIndex = 2
        Me._Label2_8.Text = "～"
        '
        '_Label2_7
        '
        Me._Label2_7.AutoSize = True
        Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7.Location = New System.Drawing.Point(50, 24)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(63, 13)
        Me._Label2_7.TabIndex = 0
        Me._Label2_7.Text = "入団日付"
        Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame2_2
        '
        Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_2.Controls.Add(Me.cmd_在職出力)
        Me._Frame2_2.Controls.Add(Me.imdte_在職年基準日)
        Me._Frame2_2.Controls.Add(Me._Label2_12)
        Me._Frame2_2.Controls.Add(Me._Label2_9)
        Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_2.Location = New System.Drawing.Point(16, 296)
        Me._Frame2_2.Name = "_Frame2_2"
        Me._Frame2_2.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_2.Size = New System.Drawing.Size(337, 121)
        Me._Frame2_2.TabIndex = 3
        Me._Frame2_2.TabStop = False
        Me._Frame2_2.Text = "在職年数別消防団員数"
        '
        'cmd_在職出力
        '
        Me.cmd_在職出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_在職出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_在職出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_在職出力.Image = CType(resources.GetObject("cmd_在職出力.Image"), System.Drawing.Image)
        Me.cmd_在職出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_在職出力.Location = New System.Drawing.Point(232, 56)
        Me.cmd_在職出力.Name = "cmd_在職出力"
        Me.cmd_在職出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_在職出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_在職出力.TabIndex = 3
        Me.cmd_在職出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_在職出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_在職出力.UseVisualStyleBackColor = False
        '
        'imdte_在職年基準日
        '
        DateEraDisplayField4.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField4.ShowLeadingZero = True
        DateLiteralDisplayField7.Text = "/"
        DateMonthDisplayField4.ShowLeadingZero = True
        DateLiteralDisplayField8.Text = "/"
        DateDayDisplayField4.ShowLeadingZero = True
        Me.imdte_在職年基準日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField4, DateEraYearDisplayField4, DateLiteralDisplayField7, DateMonthDisplayField4, DateLiteralDisplayField8, DateDayDisplayField4})
        DateEraField4.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField7.Text = "/"
        DateLiteralField8.Text = "/"
        Me.imdte_在職年基準日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField4, DateEraYearField4, DateLiteralField7, DateMonthField4, DateLiteralField8, DateDayField4})
        Me.imdte_在職年基準日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_在職年基準日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_在職年基準日.Location = New System.Drawing.Point(110, 24)
        Me.imdte_在職年基準日.Name = "imdte_在職年基準日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_在職年基準日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_在職年基準日, Me.imdte_在職年基準日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_在職年基準日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_在職年基準日.TabIndex = 1
        Me.imdte_在職年基準日.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_12
        '
        Me._Label2_12.AutoSize = True
        Me._Label2_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_12.Location = New System.Drawing.Point(188, 24)
        Me._Label2_12.Name = "_Label2_12"
        Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_12.Size = New System.Drawing.Size(35, 13)
        Me._Label2_12.TabIndex = 2
        Me._Label2_12.Text = "現在"
        Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_9
        '
        Me._Label2_9.AutoSize = True
        Me._Label2_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_9.Location = New System.Drawing.Point(64, 24)
        Me._Label2_9.Name = "_Label2_9"
        Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_9.Size = New System.Drawing.Size(49, 13)
        Me._Label2_9.TabIndex = 0
        Me._Label2_9.Text = "基準日"
        Me._Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame2_0
        '
        Me._Frame2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_0.Controls.Add(Me.cmd_表彰状況出力)
        Me._Frame2_0.Controls.Add(Me._imdte_授与年月日_1)
        Me._Frame2_0.Controls.Add(Me._imdte_授与年月日_0)
        Me._Frame2_0.Controls.Add(Me._Label2_3)
        Me._Frame2_0.Controls.Add(Me._Label2_4)
        Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_0.Location = New System.Drawing.Point(16, 40)
        Me._Frame2_0.Name = "_Frame2_0"
        Me._Frame2_0.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_0.Size = New System.Drawing.Size(337, 121)
        Me._Frame2_0.TabIndex = 1
        Me._Frame2_0.TabStop = False
        Me._Frame2_0.Text = "消防団員の表彰状況"
        '
        'cmd_表彰状況出力
        '
        Me.cmd_表彰状況出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_表彰状況出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_表彰状況出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_表彰状況出力.Image = CType(resources.GetObject("cmd_表彰状況出力.Image"), System.Drawing.Image)
        Me.cmd_表彰状況出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_表彰状況出力.Location = New System.Drawing.Point(232, 56)
        Me.cmd_表彰状況出力.Name = "cmd_表彰状況出力"
        Me.cmd_表彰状況出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_表彰状況出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_表彰状況出力.TabIndex = 4
        Me.cmd_表彰状況出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_表彰状況出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_表彰状況出力.UseVisualStyleBackColor = False
        '
        '_imdte_授与年月日_1
        '
        DateEraDisplayField5.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField5.ShowLeadingZero = True
        DateLiteralDisplayField9.Text = "/"
        DateMonthDisplayField5.ShowLeadingZero = True
        DateLiteralDisplayField10.Text = "/"
        DateDayDisplayField5.ShowLeadingZero = True
        Me._imdte_授与年月日_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField5, DateEraYearDisplayField5, DateLiteralDisplayField9, DateMonthDisplayField5, DateLiteralDisplayField10, DateDayDisplayField5})
        DateEraField5.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField9.Text = "/"
        DateLiteralField10.Text = "/"
        Me._imdte_授与年月日_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField5, DateEraYearField5, DateLiteralField9, DateMonthField5, DateLiteralField10, DateDayField5})
        Me._imdte_授与年月日_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_授与年月日_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_授与年月日_1.Location = New System.Drawing.Point(216, 24)
        Me._imdte_授与年月日_1.Name = "_imdte_授与年月日_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_授与年月日_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_授与年月日_1, Me._imdte_授与年月日_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_授与年月日_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_授与年月日_1.TabIndex = 3
        Me._imdte_授与年月日_1.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_imdte_授与年月日_0
        '
        DateEraDisplayField6.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField6.ShowLeadingZero = True
        DateLiteralDisplayField11.Text = "/"
        DateMonthDisplayField6.ShowLeadingZero = True
        DateLiteralDisplayField12.Text = "/"
        DateDayDisplayField6.ShowLeadingZero = True
        Me._imdte_授与年月日_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField6, DateEraYearDisplayField6, DateLiteralDisplayField11, DateMonthDisplayField6, DateLiteralDisplayField12, DateDayDisplayField6})
        DateEraField6.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField11.Text = "/"
        DateLiteralField12.Text = "/"
        Me._imdte_授与年月日_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField6, DateEraYearField6, DateLiteralField11, DateMonthField6, DateLiteralField12, DateDayField6})
        Me._imdte_授与年月日_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_授与年月日_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_授与年月日_0.Location = New System.Drawing.Point(110, 24)
        Me._imdte_授与年月日_0.Name = "_imdte_授与年月日_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_授与年月日_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_授与年月日_0, Me._imdte_授与年月日_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_授与年月日_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_授与年月日_0.TabIndex = 1
        Me._imdte_授与年月日_0.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_3
        '
        Me._Label2_3.AutoSize = True
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(191, 25)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(21, 13)
        Me._Label2_3.TabIndex = 2
        Me._Label2_3.Text = "～"
        '
        '_Label2_4
        '
        Me._Label2_4.AutoSize = True
        Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_4.Location = New System.Drawing.Point(36, 24)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(77, 13)
        Me._Label2_4.TabIndex = 0
        Me._Label2_4.Text = "授与年月日"
        Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame2_1
        '
        Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_1.Controls.Add(Me.cmd_退職状況出力)
        Me._Frame2_1.Controls.Add(Me._imdte_退職年月日_1)
        Me._Frame2_1.Controls.Add(Me._imdte_退職年月日_0)
        Me._Frame2_1.Controls.Add(Me._Label2_6)
        Me._Frame2_1.Controls.Add(Me._Label2_5)
        Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_1.Location = New System.Drawing.Point(368, 41)
        Me._Frame2_1.Name = "_Frame2_1"
        Me._Frame2_1.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_1.Size = New System.Drawing.Size(337, 122)
        Me._Frame2_1.TabIndex = 4
        Me._Frame2_1.TabStop = False
        Me._Frame2_1.Text = "消防団員の退職状況"
        '
        'cmd_退職状況出力
        '
        Me.cmd_退職状況出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_退職状況出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_退職状況出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_退職状況出力.Image = CType(resources.GetObject("cmd_退職状況出力.Image"), System.Drawing.Image)
        Me.cmd_退職状況出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_退職状況出力.Location = New System.Drawing.Point(232, 55)
        Me.cmd_退職状況出力.Name = "cmd_退職状況出力"
        Me.cmd_退職状況出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_退職状況出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_退職状況出力.TabIndex = 4
        Me.cmd_退職状況出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_退職状況出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_退職状況出力.UseVisualStyleBackColor = False
        '
        '_imdte_退職年月日_1
        '
        DateEraDisplayField7.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField7.ShowLeadingZero = True
        DateLiteralDisplayField13.Text = "/"
        DateMonthDisplayField7.ShowLeadingZero = True
        DateLiteralDisplayField14.Text = "/"
        DateDayDisplayField7.ShowLeadingZero = True
        Me._imdte_退職年月日_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField7, DateEraYearDisplayField7, DateLiteralDisplayField13, DateMonthDisplayField7, DateLiteralDisplayField14, DateDayDisplayField7})
        DateEraField7.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField13.Text = "/"
        DateLiteralField14.Text = "/"
        Me._imdte_退職年月日_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField7, DateEraYearField7, DateLiteralField13, DateMonthField7, DateLiteralField14, DateDayField7})
        Me._imdte_退職年月日_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_退職年月日_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_1.Location = New System.Drawing.Point(216, 24)
        Me._imdte_退職年月日_1.Name = "_imdte_退職年月日_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年月日_1, Me._imdte_退職年月日_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_1.TabIndex = 3
        Me._imdte_退職年月日_1.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_imdte_退職年月日_0
        '
        DateEraDisplayField8.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField8.ShowLeadingZero = True
        DateLiteralDisplayField15.Text = "/"
        DateMonthDisplayField8.ShowLeadingZero = True
        DateLiteralDisplayField16.Text = "/"
        DateDayDisplayField8.ShowLeadingZero = True
        Me._imdte_退職年月日_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField8, DateEraYearDisplayField8, DateLiteralDisplayField15, DateMonthDisplayField8, DateLiteralDisplayField16, DateDayDisplayField8})
        DateEraField8.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField15.Text = "/"
        DateLiteralField16.Text = "/"
        Me._imdte_退職年月日_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField8, DateEraYearField8, DateLiteralField15, DateMonthField8, DateLiteralField16, DateDayField8})
        Me._imdte_退職年月日_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_退職年月日_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_0.Location = New System.Drawing.Point(110, 24)
        Me._imdte_退職年月日_0.Name = "_imdte_退職年月日_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年月日_0, Me._imdte_退職年月日_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_0.TabIndex = 1
        Me._imdte_退職年月日_0.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_6
        '
        Me._Label2_6.AutoSize = True
        Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6.Location = New System.Drawing.Point(191, 25)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(21, 13)
        Me._Label2_6.TabIndex = 2
        Me._Label2_6.Text = "～"
        '
        '_Label2_5
        '
        Me._Label2_5.AutoSize = True
        Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5.Location = New System.Drawing.Point(36, 24)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(77, 13)
        Me._Label2_5.TabIndex = 0
        Me._Label2_5.Text = "退職年月日"
        Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame2_3
        '
        Me._Frame2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_3.Controls.Add(Me.cmd_年齢別出力)
        Me._Frame2_3.Controls.Add(Me.imdte_年齢別基準日)
        Me._Frame2_3.Controls.Add(Me._Label2_11)
        Me._Frame2_3.Controls.Add(Me._Label2_29)
        Me._Frame2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_3.Location = New System.Drawing.Point(16, 168)
        Me._Frame2_3.Name = "_Frame2_3"
        Me._Frame2_3.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_3.Size = New System.Drawing.Size(337, 121)
        Me._Frame2_3.TabIndex = 2
        Me._Frame2_3.TabStop = False
        Me._Frame2_3.Text = "年齢別・階級別消防団員数"
        '
        'cmd_年齢別出力
        '
        Me.cmd_年齢別出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_年齢別出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_年齢別出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_年齢別出力.Image = CType(resources.GetObject("cmd_年齢別出力.Image"), System.Drawing.Image)
        Me.cmd_年齢別出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_年齢別出力.Location = New System.Drawing.Point(232, 56)
        Me.cmd_年齢別出力.Name = "cmd_年齢別出力"
        Me.cmd_年齢別出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_年齢別出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_年齢別出力.TabIndex = 3
        Me.cmd_年齢別出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_年齢別出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_年齢別出力.UseVisualStyleBackColor = False
        '
        'imdte_年齢別基準日
        '
        DateEraDisplayField9.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateEraYearDisplayField9.ShowLeadingZero = True
        DateLiteralDisplayField17.Text = "/"
        DateMonthDisplayField9.ShowLeadingZero = True
        DateLiteralDisplayField18.Text = "/"
        DateDayDisplayField9.ShowLeadingZero = True
        Me.imdte_年齢別基準日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField9, DateEraYearDisplayField9, DateLiteralDisplayField17, DateMonthDisplayField9, DateLiteralDisplayField18, DateDayDisplayField9})
        DateEraField9.Pattern = GrapeCity.Win.Editors.EraPattern.Full
        DateLiteralField17.Text = "/"
        DateLiteralField18.Text = "/"
        Me.imdte_年齢別基準日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField9, DateEraYearField9, DateLiteralField17, DateMonthField9, DateLiteralField18, DateDayField9})
        Me.imdte_年齢別基準日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_年齢別基準日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_年齢別基準日.Location = New System.Drawing.Point(110, 24)
        Me.imdte_年齢別基準日.Name = "imdte_年齢別基準日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_年齢別基準日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_年齢別基準日, Me.imdte_年齢別基準日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_年齢別基準日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_年齢別基準日.TabIndex = 1
        Me.imdte_年齢別基準日.Value = New Date(2010, 12, 20, 14, 55, 58, 0)
        '
        '_Label2_11
        '
        Me._Label2_11.AutoSize = True
        Me._Label2_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_11.Location = New System.Drawing.Point(189, 24)
        Me._Label2_11.Name = "_Label2_11"
        Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_11.Size = New System.Drawing.Size(35, 13)
        Me._Label2_11.TabIndex = 2
        Me._Label2_11.Text = "現在"
        Me._Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_29
        '
        Me._Label2_29.AutoSize = True
        Me._Label2_29.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_29.Location = New System.Drawing.Point(64, 24)
        Me._Label2_29.Name = "_Label2_29"
        Me._Label2_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_29.Size = New System.Drawing.Size(49, 13)
        Me._Label2_29.TabIndex = 0
        Me._Label2_29.Text = "基準日"
        Me._Label2_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_消防団名
        '
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(502, 0)
        Me.lbl_消防団名.Name = "lbl_消防団名"
        Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
        Me.lbl_消防団名.TabIndex = 10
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
        Me.lbl_処理名.Size = New System.Drawing.Size(303, 17)
        Me.lbl_処理名.TabIndex = 9
        Me.lbl_処理名.Text = "3.2　統計"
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
        Me._Label2_0.TabIndex = 8
        Me._Label2_0.Text = "新退職報償金システム"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_メッセージ.Size = New System.Drawing.Size(723, 17)
        Me.lbl_メッセージ.TabIndex = 11
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        'frm3020統計印刷
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(723, 508)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me._Frame2_5)
        Me.Controls.Add(Me._Frame2_4)
        Me.Controls.Add(Me._Frame2_2)
        Me.Controls.Add(Me._Frame2_0)
        Me.Controls.Add(Me._Frame2_1)
        Me.Controls.Add(Me._Frame2_3)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(74, 158)
        Me.MaximizeBox = False
        Me.Name = "frm3020統計印刷"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me._Frame2_5.ResumeLayout(False)
        Me._Frame2_5.PerformLayout()
        CType(Me.imdte_所属基準日, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_4.ResumeLayout(False)
        Me._Frame2_4.PerformLayout()
        CType(Me._imdte_入団日付_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_入団日付_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_2.ResumeLayout(False)
        Me._Frame2_2.PerformLayout()
        CType(Me.imdte_在職年基準日, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_0.ResumeLayout(False)
        Me._Frame2_0.PerformLayout()
        CType(Me._imdte_授与年月日_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_授与年月日_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_1.ResumeLayout(False)
        Me._Frame2_1.PerformLayout()
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_3.ResumeLayout(False)
        Me._Frame2_3.PerformLayout()
        CType(Me.imdte_年齢別基準日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
