<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm8010パスワード変更
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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
	Public WithEvents cmd_登録 As System.Windows.Forms.Button
	Public WithEvents _imtxt_変更後_1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _imtxt_変更後_0 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents fra_対象者 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_確認 As System.Windows.Forms.Button
	Public WithEvents imtxt_権限確認 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents fra_権限 As System.Windows.Forms.GroupBox
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	'         注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'         Windows フォーム デザイナを使用して変更できます。
	'         コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm8010パスワード変更))
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_登録 = New System.Windows.Forms.Button()
        Me.fra_対象者 = New System.Windows.Forms.GroupBox()
        Me._imtxt_変更後_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_変更後_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.fra_権限 = New System.Windows.Forms.GroupBox()
        Me.cmd_確認 = New System.Windows.Forms.Button()
        Me.imtxt_権限確認 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.fra_対象者.SuspendLayout()
        CType(Me._imtxt_変更後_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_変更後_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_権限.SuspendLayout()
        CType(Me.imtxt_権限確認, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(424, 288)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 5
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_登録
        '
        Me.cmd_登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_登録.Image = CType(resources.GetObject("cmd_登録.Image"), System.Drawing.Image)
        Me.cmd_登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_登録.Location = New System.Drawing.Point(8, 288)
        Me.cmd_登録.Name = "cmd_登録"
        Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
        Me.cmd_登録.TabIndex = 4
        Me.cmd_登録.Text = "登  録"
        Me.cmd_登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_登録.UseVisualStyleBackColor = False
        '
        'fra_対象者
        '
        Me.fra_対象者.BackColor = System.Drawing.SystemColors.Control
        Me.fra_対象者.Controls.Add(Me._imtxt_変更後_1)
        Me.fra_対象者.Controls.Add(Me._imtxt_変更後_0)
        Me.fra_対象者.Controls.Add(Me._Label1_2)
        Me.fra_対象者.Controls.Add(Me._Label1_1)
        Me.fra_対象者.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_対象者.Location = New System.Drawing.Point(64, 152)
        Me.fra_対象者.Name = "fra_対象者"
        Me.fra_対象者.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_対象者.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_対象者.Size = New System.Drawing.Size(393, 81)
        Me.fra_対象者.TabIndex = 3
        Me.fra_対象者.TabStop = False
        '
        '_imtxt_変更後_1
        '
        Me._imtxt_変更後_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_変更後_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_変更後_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_変更後_1.Format = "H"
        Me._imtxt_変更後_1.HighlightText = True
        Me._imtxt_変更後_1.Location = New System.Drawing.Point(152, 48)
        Me._imtxt_変更後_1.MaxLength = 6
        Me._imtxt_変更後_1.Name = "_imtxt_変更後_1"
        Me._imtxt_変更後_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.GcShortcut1.SetShortcuts(Me._imtxt_変更後_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_変更後_1}, New String() {"ShortcutClear"}))
        Me._imtxt_変更後_1.Size = New System.Drawing.Size(54, 20)
        Me._imtxt_変更後_1.TabIndex = 3
        '
        '_imtxt_変更後_0
        '
        Me._imtxt_変更後_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_変更後_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_変更後_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me._imtxt_変更後_0.Format = "H"
        Me._imtxt_変更後_0.HighlightText = True
        Me._imtxt_変更後_0.Location = New System.Drawing.Point(152, 24)
        Me._imtxt_変更後_0.MaxLength = 6
        Me._imtxt_変更後_0.Name = "_imtxt_変更後_0"
        Me._imtxt_変更後_0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.GcShortcut1.SetShortcuts(Me._imtxt_変更後_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_変更後_0}, New String() {"ShortcutClear"}))
        Me._imtxt_変更後_0.Size = New System.Drawing.Size(54, 20)
        Me._imtxt_変更後_0.TabIndex = 1
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(24, 48)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(121, 17)
        Me._Label1_2.TabIndex = 2
        Me._Label1_2.Text = "新パスワード確認"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(24, 24)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(121, 17)
        Me._Label1_1.TabIndex = 0
        Me._Label1_1.Text = "新パスワード"
        '
        'fra_権限
        '
        Me.fra_権限.BackColor = System.Drawing.SystemColors.Control
        Me.fra_権限.Controls.Add(Me.cmd_確認)
        Me.fra_権限.Controls.Add(Me.imtxt_権限確認)
        Me.fra_権限.Controls.Add(Me._Label1_0)
        Me.fra_権限.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_権限.Location = New System.Drawing.Point(64, 48)
        Me.fra_権限.Name = "fra_権限"
        Me.fra_権限.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_権限.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_権限.Size = New System.Drawing.Size(393, 81)
        Me.fra_権限.TabIndex = 2
        Me.fra_権限.TabStop = False
        Me.fra_権限.Text = "権限確認"
        '
        'cmd_確認
        '
        Me.cmd_確認.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_確認.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_確認.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_確認.Image = CType(resources.GetObject("cmd_確認.Image"), System.Drawing.Image)
        Me.cmd_確認.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_確認.Location = New System.Drawing.Point(296, 16)
        Me.cmd_確認.Name = "cmd_確認"
        Me.cmd_確認.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_確認.Size = New System.Drawing.Size(89, 57)
        Me.cmd_確認.TabIndex = 2
        Me.cmd_確認.Text = "確  認"
        Me.cmd_確認.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_確認.UseVisualStyleBackColor = False
        '
        'imtxt_権限確認
        '
        Me.imtxt_権限確認.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_権限確認.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_権限確認.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.imtxt_権限確認.Format = "H"
        Me.imtxt_権限確認.HighlightText = True
        Me.imtxt_権限確認.Location = New System.Drawing.Point(152, 24)
        Me.imtxt_権限確認.MaxLength = 6
        Me.imtxt_権限確認.Name = "imtxt_権限確認"
        Me.imtxt_権限確認.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.GcShortcut1.SetShortcuts(Me.imtxt_権限確認, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_権限確認}, New String() {"ShortcutClear"}))
        Me.imtxt_権限確認.Size = New System.Drawing.Size(54, 20)
        Me.imtxt_権限確認.TabIndex = 1
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(24, 24)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(121, 17)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "変更前パスワード"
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
        Me.lbl_消防団名.TabIndex = 1
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_処理名.TabIndex = 0
        Me.lbl_処理名.Text = "8.1　パスワード変更"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_メッセージ.TabIndex = 6
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        'frm8010パスワード変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_登録)
        Me.Controls.Add(Me.fra_対象者)
        Me.Controls.Add(Me.fra_権限)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(152, 132)
        Me.MaximizeBox = False
        Me.Name = "frm8010パスワード変更"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.fra_対象者.ResumeLayout(False)
        CType(Me._imtxt_変更後_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_変更後_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_権限.ResumeLayout(False)
        CType(Me.imtxt_権限確認, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
#End Region
End Class
