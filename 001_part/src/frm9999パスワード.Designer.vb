<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm9999パスワード
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents imtxt_パスワード As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents cmd_キャンセル As System.Windows.Forms.Button
	Public WithEvents cmd_OK As System.Windows.Forms.Button
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm9999パスワード))
        Me.imtxt_パスワード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.cmd_キャンセル = New System.Windows.Forms.Button()
        Me.cmd_OK = New System.Windows.Forms.Button()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imtxt_パスワード, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imtxt_パスワード
        '
        Me.imtxt_パスワード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_パスワード.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_パスワード.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_パスワード.Format = "H"
        Me.imtxt_パスワード.HighlightText = True
        Me.imtxt_パスワード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_パスワード.Location = New System.Drawing.Point(151, 18)
        Me.imtxt_パスワード.MaxLength = 6
        Me.imtxt_パスワード.Name = "imtxt_パスワード"
        Me.imtxt_パスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.GcShortcut1.SetShortcuts(Me.imtxt_パスワード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_パスワード}, New String() {"ShortcutClear"}))
        Me.imtxt_パスワード.Size = New System.Drawing.Size(57, 20)
        Me.imtxt_パスワード.TabIndex = 5
        '
        'cmd_キャンセル
        '
        Me.cmd_キャンセル.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_キャンセル.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_キャンセル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_キャンセル.Location = New System.Drawing.Point(151, 59)
        Me.cmd_キャンセル.Name = "cmd_キャンセル"
        Me.cmd_キャンセル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_キャンセル.Size = New System.Drawing.Size(73, 25)
        Me.cmd_キャンセル.TabIndex = 8
        Me.cmd_キャンセル.Text = "ｷｬﾝｾﾙ"
        Me.cmd_キャンセル.UseVisualStyleBackColor = False
        '
        'cmd_OK
        '
        Me.cmd_OK.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_OK.Location = New System.Drawing.Point(71, 59)
        Me.cmd_OK.Name = "cmd_OK"
        Me.cmd_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_OK.Size = New System.Drawing.Size(73, 25)
        Me.cmd_OK.TabIndex = 6
        Me.cmd_OK.Text = "OK"
        Me.cmd_OK.UseVisualStyleBackColor = False
        '
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 98)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(284, 37)
        Me.lbl_メッセージ.TabIndex = 9
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(73, 21)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(78, 17)
        Me._Label1_0.TabIndex = 7
        Me._Label1_0.Text = "パスワード"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frm9999パスワード
        '
        Me.AcceptButton = Me.cmd_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 135)
        Me.Controls.Add(Me.imtxt_パスワード)
        Me.Controls.Add(Me.cmd_キャンセル)
        Me.Controls.Add(Me.cmd_OK)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me._Label1_0)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm9999パスワード"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新退職報償金システム"
        CType(Me.imtxt_パスワード, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
