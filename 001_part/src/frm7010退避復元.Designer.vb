<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm7010退避復元
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームは コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmd_処理開始 As System.Windows.Forms.Button
	Public WithEvents lbl_ファイル名上 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm7010退避復元))
		Me.cmd_メインメニュー = New System.Windows.Forms.Button()
		Me.cmd_処理開始 = New System.Windows.Forms.Button()
		Me.lbl_メッセージ = New System.Windows.Forms.Label()
		Me.lbl_処理名 = New System.Windows.Forms.Label()
		Me.lbl_消防団名 = New System.Windows.Forms.Label()
		Me.cmd_選択 = New System.Windows.Forms.Button()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.imtxt_パスワード確認 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_パスワード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.Label3 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me.GcCopyPath = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		Me.GroupBox1.SuspendLayout()
		CType(Me.imtxt_パスワード確認, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_パスワード, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GcCopyPath, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.cmd_メインメニュー.TabIndex = 7
		Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
		Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_メインメニュー.UseVisualStyleBackColor = False
		'
		'cmd_処理開始
		'
		Me.cmd_処理開始.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_処理開始.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_処理開始.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_処理開始.Image = CType(resources.GetObject("cmd_処理開始.Image"), System.Drawing.Image)
		Me.cmd_処理開始.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_処理開始.Location = New System.Drawing.Point(8, 288)
		Me.cmd_処理開始.Name = "cmd_処理開始"
		Me.cmd_処理開始.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_処理開始.Size = New System.Drawing.Size(89, 57)
		Me.cmd_処理開始.TabIndex = 6
		Me.cmd_処理開始.Text = "処理開始"
		Me.cmd_処理開始.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_処理開始.UseVisualStyleBackColor = False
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
		Me.lbl_メッセージ.TabIndex = 8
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
		Me.lbl_処理名.TabIndex = 0
		Me.lbl_処理名.Text = "7.1　データベース編集"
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
		Me.lbl_消防団名.TabIndex = 1
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmd_選択
		'
		Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
		Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_選択.Location = New System.Drawing.Point(416, 48)
		Me.cmd_選択.Name = "cmd_選択"
		Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
		Me.cmd_選択.TabIndex = 4
		Me.cmd_選択.Text = "参照"
		Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_選択.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(5, 67)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(105, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "コピー先"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.imtxt_パスワード確認)
		Me.GroupBox1.Controls.Add(Me.imtxt_パスワード)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me._Label1_0)
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(64, 172)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(393, 81)
		Me.GroupBox1.TabIndex = 5
		Me.GroupBox1.TabStop = False
		'
		'imtxt_パスワード確認
		'
		Me.imtxt_パスワード確認.AllowSpace = GrapeCity.Win.Editors.AllowSpace.No
		Me.imtxt_パスワード確認.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me.imtxt_パスワード確認.Format = "H"
		Me.imtxt_パスワード確認.HighlightText = True
		Me.imtxt_パスワード確認.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_パスワード確認.Location = New System.Drawing.Point(152, 48)
		Me.imtxt_パスワード確認.MaxLength = 6
		Me.imtxt_パスワード確認.Name = "imtxt_パスワード確認"
		Me.imtxt_パスワード確認.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.GcShortcut1.SetShortcuts(Me.imtxt_パスワード確認, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_パスワード確認}, New String() {"ShortcutClear"}))
		Me.imtxt_パスワード確認.Size = New System.Drawing.Size(54, 20)
		Me.imtxt_パスワード確認.TabIndex = 3
		'
		'imtxt_パスワード
		'
		Me.imtxt_パスワード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.No
		Me.imtxt_パスワード.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me.imtxt_パスワード.Format = "H"
		Me.imtxt_パスワード.HighlightText = True
		Me.imtxt_パスワード.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_パスワード.Location = New System.Drawing.Point(152, 24)
		Me.imtxt_パスワード.MaxLength = 6
		Me.imtxt_パスワード.Name = "imtxt_パスワード"
		Me.imtxt_パスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.GcShortcut1.SetShortcuts(Me.imtxt_パスワード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_パスワード}, New String() {"ShortcutClear"}))
		Me.imtxt_パスワード.Size = New System.Drawing.Size(54, 20)
		Me.imtxt_パスワード.TabIndex = 1
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(24, 48)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(121, 17)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "パスワード確認"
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
		Me._Label1_0.Text = "パスワード"
		'
		'GcCopyPath
		'
		Me.GcCopyPath.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.GcCopyPath.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me.GcCopyPath.HighlightText = True
		Me.GcCopyPath.Location = New System.Drawing.Point(120, 69)
		Me.GcCopyPath.Name = "GcCopyPath"
		Me.GcCopyPath.ReadOnly = True
		Me.GcShortcut1.SetShortcuts(Me.GcCopyPath, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GcCopyPath}, New String() {"ShortcutClear"}))
		Me.GcCopyPath.Size = New System.Drawing.Size(290, 20)
		Me.GcCopyPath.TabIndex = 3
		Me.GcCopyPath.TabStop = False
		'
		'frm7010退避復元
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.GcCopyPath)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.cmd_選択)
		Me.Controls.Add(Me.cmd_メインメニュー)
		Me.Controls.Add(Me.cmd_処理開始)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(122, 146)
		Me.MaximizeBox = False
		Me.Name = "frm7010退避復元"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.GroupBox1.ResumeLayout(False)
		CType(Me.imtxt_パスワード確認, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_パスワード, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GcCopyPath, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cmd_選択 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents imtxt_パスワード確認 As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents imtxt_パスワード As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents GcCopyPath As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
#End Region
End Class
