<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6017住所一括変換
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
	Public WithEvents _opt対象者_0 As System.Windows.Forms.RadioButton
	Public WithEvents _opt対象者_2 As System.Windows.Forms.RadioButton
	Public WithEvents _opt対象者_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _imtxt_郵便番号上_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_郵便番号下_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_郵便番号上_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_郵便番号下_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_17 As System.Windows.Forms.Label
	Public WithEvents _Label1_16 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _opt住所_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opt住所_0 As System.Windows.Forms.RadioButton
	Public WithEvents _imtxt_住所_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_住所_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_15 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_処理開始 As System.Windows.Forms.Button
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_システム名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6017住所一括変換))
        Me.cmd_コードメニュー = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._opt対象者_0 = New System.Windows.Forms.RadioButton()
        Me._opt対象者_2 = New System.Windows.Forms.RadioButton()
        Me._opt対象者_1 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._imtxt_郵便番号上_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_郵便番号下_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_郵便番号上_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_郵便番号下_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_17 = New System.Windows.Forms.Label()
        Me._Label1_16 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._opt住所_1 = New System.Windows.Forms.RadioButton()
        Me._opt住所_0 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me._imtxt_住所_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_住所_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me._Label1_15 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.cmd_処理開始 = New System.Windows.Forms.Button()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.Frame3.SuspendLayout
        Me.Frame2.SuspendLayout
        CType(Me._imtxt_郵便番号上_0,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._imtxt_郵便番号下_0,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._imtxt_郵便番号上_1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._imtxt_郵便番号下_1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Frame1.SuspendLayout
        CType(Me._imtxt_住所_0,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me._imtxt_住所_1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'cmd_コードメニュー
        '
        Me.cmd_コードメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_コードメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_コードメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_コードメニュー.Image = CType(resources.GetObject("cmd_コードメニュー.Image"),System.Drawing.Image)
        Me.cmd_コードメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_コードメニュー.Location = New System.Drawing.Point(520, 424)
        Me.cmd_コードメニュー.Name = "cmd_コードメニュー"
        Me.cmd_コードメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_コードメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_コードメニュー.TabIndex = 14
        Me.cmd_コードメニュー.Text = "ｺｰﾄﾞﾒﾆｭｰ"
        Me.cmd_コードメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_コードメニュー.UseVisualStyleBackColor = false
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._opt対象者_0)
        Me.Frame3.Controls.Add(Me._opt対象者_2)
        Me.Frame3.Controls.Add(Me._opt対象者_1)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 40)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(673, 41)
        Me.Frame3.TabIndex = 0
        Me.Frame3.TabStop = false
        Me.Frame3.Text = "対象者"
        '
        '_opt対象者_0
        '
        Me._opt対象者_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象者_0.Checked = true
        Me._opt対象者_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象者_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt対象者_0.Location = New System.Drawing.Point(40, 16)
        Me._opt対象者_0.Name = "_opt対象者_0"
        Me._opt対象者_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象者_0.Size = New System.Drawing.Size(89, 17)
        Me._opt対象者_0.TabIndex = 1
        Me._opt対象者_0.TabStop = true
        Me._opt対象者_0.Text = "すべて"
        Me._opt対象者_0.UseVisualStyleBackColor = false
        '
        '_opt対象者_2
        '
        Me._opt対象者_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象者_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象者_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt対象者_2.Location = New System.Drawing.Point(240, 16)
        Me._opt対象者_2.Name = "_opt対象者_2"
        Me._opt対象者_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象者_2.Size = New System.Drawing.Size(89, 17)
        Me._opt対象者_2.TabIndex = 3
        Me._opt対象者_2.TabStop = true
        Me._opt対象者_2.Text = "退職者"
        Me._opt対象者_2.UseVisualStyleBackColor = false
        '
        '_opt対象者_1
        '
        Me._opt対象者_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象者_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象者_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt対象者_1.Location = New System.Drawing.Point(136, 16)
        Me._opt対象者_1.Name = "_opt対象者_1"
        Me._opt対象者_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象者_1.Size = New System.Drawing.Size(89, 17)
        Me._opt対象者_1.TabIndex = 2
        Me._opt対象者_1.TabStop = true
        Me._opt対象者_1.Text = "在職者"
        Me._opt対象者_1.UseVisualStyleBackColor = false
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._imtxt_郵便番号上_0)
        Me.Frame2.Controls.Add(Me._imtxt_郵便番号下_0)
        Me.Frame2.Controls.Add(Me._imtxt_郵便番号上_1)
        Me.Frame2.Controls.Add(Me._imtxt_郵便番号下_1)
        Me.Frame2.Controls.Add(Me._Label1_17)
        Me.Frame2.Controls.Add(Me._Label1_16)
        Me.Frame2.Controls.Add(Me._Label1_5)
        Me.Frame2.Controls.Add(Me._Label1_4)
        Me.Frame2.Controls.Add(Me._Label1_1)
        Me.Frame2.Controls.Add(Me._Label1_0)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(120, 311)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(569, 81)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = false
        Me.Frame2.Text = "郵便番号変換"
        '
        '_imtxt_郵便番号上_0
        '
        Me._imtxt_郵便番号上_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_郵便番号上_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_郵便番号上_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_郵便番号上_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_郵便番号上_0.Format = "9"
        Me._imtxt_郵便番号上_0.HighlightText = true
        Me._imtxt_郵便番号上_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_郵便番号上_0.Location = New System.Drawing.Point(120, 20)
        Me._imtxt_郵便番号上_0.MaxLength = 3
        Me._imtxt_郵便番号上_0.Name = "_imtxt_郵便番号上_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_郵便番号上_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_郵便番号上_0}, New String() {"ShortcutClear"}))
        Me._imtxt_郵便番号上_0.Size = New System.Drawing.Size(29, 21)
        Me._imtxt_郵便番号上_0.TabIndex = 8
        Me._imtxt_郵便番号上_0.Text = "123"
        '
        '_imtxt_郵便番号下_0
        '
        Me._imtxt_郵便番号下_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_郵便番号下_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_郵便番号下_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_郵便番号下_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_郵便番号下_0.Format = "9"
        Me._imtxt_郵便番号下_0.HighlightText = true
        Me._imtxt_郵便番号下_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_郵便番号下_0.Location = New System.Drawing.Point(168, 20)
        Me._imtxt_郵便番号下_0.MaxLength = 4
        Me._imtxt_郵便番号下_0.Name = "_imtxt_郵便番号下_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_郵便番号下_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_郵便番号下_0}, New String() {"ShortcutClear"}))
        Me._imtxt_郵便番号下_0.Size = New System.Drawing.Size(37, 21)
        Me._imtxt_郵便番号下_0.TabIndex = 9
        Me._imtxt_郵便番号下_0.Text = "4567"
        '
        '_imtxt_郵便番号上_1
        '
        Me._imtxt_郵便番号上_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_郵便番号上_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_郵便番号上_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_郵便番号上_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_郵便番号上_1.Format = "9"
        Me._imtxt_郵便番号上_1.HighlightText = true
        Me._imtxt_郵便番号上_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_郵便番号上_1.Location = New System.Drawing.Point(120, 46)
        Me._imtxt_郵便番号上_1.MaxLength = 3
        Me._imtxt_郵便番号上_1.Name = "_imtxt_郵便番号上_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_郵便番号上_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_郵便番号上_1}, New String() {"ShortcutClear"}))
        Me._imtxt_郵便番号上_1.Size = New System.Drawing.Size(29, 21)
        Me._imtxt_郵便番号上_1.TabIndex = 10
        Me._imtxt_郵便番号上_1.Text = "123"
        '
        '_imtxt_郵便番号下_1
        '
        Me._imtxt_郵便番号下_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_郵便番号下_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_郵便番号下_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_郵便番号下_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_郵便番号下_1.Format = "9"
        Me._imtxt_郵便番号下_1.HighlightText = true
        Me._imtxt_郵便番号下_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_郵便番号下_1.Location = New System.Drawing.Point(168, 46)
        Me._imtxt_郵便番号下_1.MaxLength = 4
        Me._imtxt_郵便番号下_1.Name = "_imtxt_郵便番号下_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_郵便番号下_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_郵便番号下_1}, New String() {"ShortcutClear"}))
        Me._imtxt_郵便番号下_1.Size = New System.Drawing.Size(37, 21)
        Me._imtxt_郵便番号下_1.TabIndex = 11
        Me._imtxt_郵便番号下_1.Text = "4567"
        '
        '_Label1_17
        '
        Me._Label1_17.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_17.Location = New System.Drawing.Point(154, 50)
        Me._Label1_17.Name = "_Label1_17"
        Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_17.Size = New System.Drawing.Size(9, 17)
        Me._Label1_17.TabIndex = 34
        Me._Label1_17.Text = "－"
        Me._Label1_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_16
        '
        Me._Label1_16.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_16.Location = New System.Drawing.Point(154, 24)
        Me._Label1_16.Name = "_Label1_16"
        Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_16.Size = New System.Drawing.Size(9, 17)
        Me._Label1_16.TabIndex = 33
        Me._Label1_16.Text = "－"
        Me._Label1_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(216, 24)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(140, 22)
        Me._Label1_5.TabIndex = 32
        Me._Label1_5.Text = "の郵便番号を"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(216, 48)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(140, 22)
        Me._Label1_4.TabIndex = 31
        Me._Label1_4.Text = "に置き換えます。"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(3, 24)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(117, 17)
        Me._Label1_1.TabIndex = 30
        Me._Label1_1.Text = "置換え前文字列"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(3, 48)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(117, 17)
        Me._Label1_0.TabIndex = 29
        Me._Label1_0.Text = "置換え後文字列"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_opt住所_1
        '
        Me._opt住所_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt住所_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt住所_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt住所_1.Location = New System.Drawing.Point(40, 327)
        Me._opt住所_1.Name = "_opt住所_1"
        Me._opt住所_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt住所_1.Size = New System.Drawing.Size(90, 17)
        Me._opt住所_1.TabIndex = 5
        Me._opt住所_1.TabStop = true
        Me._opt住所_1.Text = "郵便番号"
        Me._opt住所_1.UseVisualStyleBackColor = false
        '
        '_opt住所_0
        '
        Me._opt住所_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt住所_0.Checked = true
        Me._opt住所_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt住所_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt住所_0.Location = New System.Drawing.Point(40, 112)
        Me._opt住所_0.Name = "_opt住所_0"
        Me._opt住所_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt住所_0.Size = New System.Drawing.Size(57, 17)
        Me._opt住所_0.TabIndex = 4
        Me._opt住所_0.TabStop = true
        Me._opt住所_0.Text = "住所"
        Me._opt住所_0.UseVisualStyleBackColor = false
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._Label1_11)
        Me.Frame1.Controls.Add(Me._imtxt_住所_0)
        Me.Frame1.Controls.Add(Me._imtxt_住所_1)
        Me.Frame1.Controls.Add(Me._Label1_3)
        Me.Frame1.Controls.Add(Me._Label1_2)
        Me.Frame1.Controls.Add(Me._Label1_9)
        Me.Frame1.Controls.Add(Me._Label1_15)
        Me.Frame1.Controls.Add(Me._Label1_6)
        Me.Frame1.Controls.Add(Me._Label1_7)
        Me.Frame1.Controls.Add(Me._Label1_8)
        Me.Frame1.Controls.Add(Me._Label1_10)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(120, 96)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(569, 193)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = false
        Me.Frame1.Text = "住所変換"
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(28, 159)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(524, 17)
        Me._Label1_11.TabIndex = 27
        Me._Label1_11.Text = "　個人情報画面にて個別に変更してください。"
        '
        '_imtxt_住所_0
        '
        Me._imtxt_住所_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_住所_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_住所_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_住所_0.Format = "Ｚ"
        Me._imtxt_住所_0.HighlightText = true
        Me._imtxt_住所_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._imtxt_住所_0.Location = New System.Drawing.Point(116, 20)
        Me._imtxt_住所_0.MaxLength = 20
        Me._imtxt_住所_0.Name = "_imtxt_住所_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_住所_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_住所_0}, New String() {"ShortcutClear"}))
        Me._imtxt_住所_0.Size = New System.Drawing.Size(301, 21)
        Me._imtxt_住所_0.TabIndex = 6
        Me._imtxt_住所_0.Text = "ＸＸＸＸ５ＸＸＸＸ０ＸＸＸＸ５ＸＸＸＸ０"
        '
        '_imtxt_住所_1
        '
        Me._imtxt_住所_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_住所_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_住所_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.[Single]
        Me._imtxt_住所_1.Format = "Ｚ"
        Me._imtxt_住所_1.HighlightText = true
        Me._imtxt_住所_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._imtxt_住所_1.Location = New System.Drawing.Point(116, 44)
        Me._imtxt_住所_1.MaxLength = 20
        Me._imtxt_住所_1.Name = "_imtxt_住所_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_住所_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_住所_1}, New String() {"ShortcutClear"}))
        Me._imtxt_住所_1.Size = New System.Drawing.Size(301, 21)
        Me._imtxt_住所_1.TabIndex = 7
        Me._imtxt_住所_1.Text = "ＸＸＸＸ５ＸＸＸＸ０ＸＸＸＸ５ＸＸＸＸ０"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(3, 24)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(117, 17)
        Me._Label1_3.TabIndex = 1
        Me._Label1_3.Text = "置換え前文字列"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(3, 48)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(117, 17)
        Me._Label1_2.TabIndex = 26
        Me._Label1_2.Text = "置換え後文字列"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(428, 24)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(124, 22)
        Me._Label1_9.TabIndex = 25
        Me._Label1_9.Text = "の文字をすべて"
        '
        '_Label1_15
        '
        Me._Label1_15.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(28, 84)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(273, 17)
        Me._Label1_15.TabIndex = 24
        Me._Label1_15.Text = "ただし、以下の場合は処理対象外です。"
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(428, 48)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(124, 22)
        Me._Label1_6.TabIndex = 23
        Me._Label1_6.Text = "に置き換えます。"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(44, 101)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(411, 17)
        Me._Label1_7.TabIndex = 22
        Me._Label1_7.Text = "（１）該当の文字列が２行にまたがって登録されている場合"
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(44, 119)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(411, 17)
        Me._Label1_8.TabIndex = 21
        Me._Label1_8.Text = "（２）変換後の全体文字数が２０文字を超える場合"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(28, 140)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(524, 17)
        Me._Label1_10.TabIndex = 20
        Me._Label1_10.Text = "（２）については処理終了後リストを作成しますので、"
        '
        'cmd_処理開始
        '
        Me.cmd_処理開始.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_処理開始.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_処理開始.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_処理開始.Image = CType(resources.GetObject("cmd_処理開始.Image"),System.Drawing.Image)
        Me.cmd_処理開始.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_処理開始.Location = New System.Drawing.Point(8, 424)
        Me.cmd_処理開始.Name = "cmd_処理開始"
        Me.cmd_処理開始.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_処理開始.Size = New System.Drawing.Size(89, 57)
        Me.cmd_処理開始.TabIndex = 12
        Me.cmd_処理開始.Text = "処理開始"
        Me.cmd_処理開始.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_処理開始.UseVisualStyleBackColor = false
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"),System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(621, 423)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 15
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = false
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
        Me.lbl_消防団名.TabIndex = 18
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
        Me.lbl_処理名.TabIndex = 17
        Me.lbl_処理名.Text = "6.1.7　住所一括変換"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 488)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(721, 17)
        Me.lbl_メッセージ.TabIndex = 16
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
        Me.lbl_システム名.TabIndex = 9
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm6017住所一括変換
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(721, 506)
        Me.Controls.Add(Me.cmd_コードメニュー)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me._opt住所_1)
        Me.Controls.Add(Me._opt住所_0)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmd_処理開始)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.Frame3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Location = New System.Drawing.Point(88, 124)
        Me.MaximizeBox = false
        Me.Name = "frm6017住所一括変換"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.Frame3.ResumeLayout(false)
        Me.Frame2.ResumeLayout(false)
        CType(Me._imtxt_郵便番号上_0,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._imtxt_郵便番号下_0,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._imtxt_郵便番号上_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._imtxt_郵便番号下_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Frame1.ResumeLayout(false)
        CType(Me._imtxt_住所_0,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me._imtxt_住所_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
#End Region
End Class
