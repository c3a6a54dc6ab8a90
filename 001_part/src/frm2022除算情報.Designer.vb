<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2022除算情報
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'このフォームは、Windowsフォームデザイナで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2022除算情報))
		Me.Fra_除算 = New System.Windows.Forms.GroupBox
		Me.cbo_除算理由 = New System.Windows.Forms.ComboBox
		Me._imdte_除算期間_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me._imdte_除算期間_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me._Label1_13 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me.cmd_仮登録 = New System.Windows.Forms.Button
		Me.cmd_削除 = New System.Windows.Forms.Button
		Me.cmd_戻る = New System.Windows.Forms.Button
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		Me.Fra_除算.SuspendLayout()
		CType(Me._imdte_除算期間_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._imdte_除算期間_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Fra_除算.BackColor = System.Drawing.SystemColors.Control
		Me.Fra_除算.Controls.Add(Me.cbo_除算理由)
		Me.Fra_除算.Controls.Add(Me._imdte_除算期間_1)
		Me.Fra_除算.Controls.Add(Me._imdte_除算期間_0)
		Me.Fra_除算.Controls.Add(Me._Label1_13)
		Me.Fra_除算.Controls.Add(Me._Label1_14)
		Me.Fra_除算.Controls.Add(Me._Label1_16)
		Me.Fra_除算.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Fra_除算.Location = New System.Drawing.Point(104, 88)
		Me.Fra_除算.Name = "Fra_除算"
		Me.Fra_除算.Padding = New System.Windows.Forms.Padding(0)
		Me.Fra_除算.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Fra_除算.Size = New System.Drawing.Size(313, 81)
		Me.Fra_除算.TabIndex = 0
		Me.Fra_除算.TabStop = False
		'
		'cbo_除算理由
		'
		Me.cbo_除算理由.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_除算理由.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_除算理由.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_除算理由.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_除算理由.Location = New System.Drawing.Point(96, 48)
		Me.cbo_除算理由.Name = "cbo_除算理由"
		Me.cbo_除算理由.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_除算理由.Size = New System.Drawing.Size(185, 21)
		Me.cbo_除算理由.TabIndex = 2
		'
		'_imdte_除算期間_1
		'
		Me._imdte_除算期間_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me._imdte_除算期間_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imdte_除算期間_1.DisabledBackColor = System.Drawing.SystemColors.Window
		Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
		DateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
		DateEraYearField1.ShowLeadingZero = True
		Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField1.Text = "/"
		Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
		DateMonthField1.ShowLeadingZero = True
		Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField2.Text = "/"
		Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
		DateDayField1.ShowLeadingZero = True
		Me._imdte_除算期間_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraField1, DateEraYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
		Me._imdte_除算期間_1.EditMode = GrapeCity.Win.Editors.EditMode.InsertDelete
		Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
		DateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
		Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField3.Text = "/"
		Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
		Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField4.Text = "/"
		Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
		Me._imdte_除算期間_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateEraYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2})
		Me._imdte_除算期間_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me._imdte_除算期間_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
		Me._imdte_除算期間_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me._imdte_除算期間_1.Location = New System.Drawing.Point(188, 24)
		Me._imdte_除算期間_1.Name = "_imdte_除算期間_1"
		Me.GcShortcut1.SetShortcuts(Me._imdte_除算期間_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_除算期間_1, Me._imdte_除算期間_1}, New String() {"ShortcutClear", "SetNow"}))
		Me._imdte_除算期間_1.Size = New System.Drawing.Size(73, 21)
		Me._imdte_除算期間_1.TabIndex = 1
		Me._imdte_除算期間_1.Value = Nothing
		'
		'_imdte_除算期間_0
		'
		Me._imdte_除算期間_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
		Me._imdte_除算期間_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imdte_除算期間_0.DisabledBackColor = System.Drawing.SystemColors.Window
		Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
		DateEraField3.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
		DateEraYearField3.ShowLeadingZero = True
		Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField5.Text = "/"
		Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
		DateMonthField3.ShowLeadingZero = True
		Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
		DateLiteralField6.Text = "/"
		Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField
		DateDayField3.ShowLeadingZero = True
		Me._imdte_除算期間_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraField3, DateEraYearField3, DateLiteralField5, DateMonthField3, DateLiteralField6, DateDayField3})
		Me._imdte_除算期間_0.EditMode = GrapeCity.Win.Editors.EditMode.InsertDelete
		Dim DateEraField4 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
		DateEraField4.Pattern = GrapeCity.Win.Editors.EraPattern.Ordinal
		Dim DateEraYearField4 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
		Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField7.Text = "/"
		Dim DateMonthField4 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
		Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
		DateLiteralField8.Text = "/"
		Dim DateDayField4 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField
		Me._imdte_除算期間_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField4, DateEraYearField4, DateLiteralField7, DateMonthField4, DateLiteralField8, DateDayField4})
		Me._imdte_除算期間_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
		Me._imdte_除算期間_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
		Me._imdte_除算期間_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me._imdte_除算期間_0.Location = New System.Drawing.Point(96, 24)
		Me._imdte_除算期間_0.Name = "_imdte_除算期間_0"
		Me.GcShortcut1.SetShortcuts(Me._imdte_除算期間_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_除算期間_0, Me._imdte_除算期間_0}, New String() {"ShortcutClear", "SetNow"}))
		Me._imdte_除算期間_0.Size = New System.Drawing.Size(73, 21)
		Me._imdte_除算期間_0.TabIndex = 0
		Me._imdte_除算期間_0.Value = Nothing
		'
		'_Label1_13
		'
		Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_13.Location = New System.Drawing.Point(23, 24)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(66, 17)
		Me._Label1_13.TabIndex = 12
		Me._Label1_13.Text = "除算期間"
		Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_14
		'
		Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_14.Location = New System.Drawing.Point(168, 24)
		Me._Label1_14.Name = "_Label1_14"
		Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_14.Size = New System.Drawing.Size(21, 17)
		Me._Label1_14.TabIndex = 11
		Me._Label1_14.Text = "～"
		Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_16
		'
		Me._Label1_16.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_16.Location = New System.Drawing.Point(23, 51)
		Me._Label1_16.Name = "_Label1_16"
		Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_16.Size = New System.Drawing.Size(66, 17)
		Me._Label1_16.TabIndex = 10
		Me._Label1_16.Text = "除算理由"
		Me._Label1_16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmd_仮登録
		'
		Me.cmd_仮登録.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_仮登録.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_仮登録.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_仮登録.Image = CType(resources.GetObject("cmd_仮登録.Image"), System.Drawing.Image)
		Me.cmd_仮登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_仮登録.Location = New System.Drawing.Point(8, 288)
		Me.cmd_仮登録.Name = "cmd_仮登録"
		Me.cmd_仮登録.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_仮登録.Size = New System.Drawing.Size(89, 57)
		Me.cmd_仮登録.TabIndex = 3
		Me.cmd_仮登録.Text = "仮登録"
		Me.cmd_仮登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_仮登録.UseVisualStyleBackColor = False
		'
		'cmd_削除
		'
		Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_削除.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
		Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_削除.Location = New System.Drawing.Point(104, 288)
		Me.cmd_削除.Name = "cmd_削除"
		Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
		Me.cmd_削除.TabIndex = 4
		Me.cmd_削除.Text = "削　除"
		Me.cmd_削除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_削除.UseVisualStyleBackColor = False
		'
		'cmd_戻る
		'
		Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
		Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_戻る.Location = New System.Drawing.Point(424, 288)
		Me.cmd_戻る.Name = "cmd_戻る"
		Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
		Me.cmd_戻る.TabIndex = 5
		Me.cmd_戻る.Text = "戻　る"
		Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_戻る.UseVisualStyleBackColor = False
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
		Me.lbl_処理名.TabIndex = 7
		Me.lbl_処理名.Text = "2.2.2　除算情報"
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
		Me.lbl_消防団名.TabIndex = 6
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frm2022除算情報
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(Me.Fra_除算)
		Me.Controls.Add(Me.cmd_仮登録)
		Me.Controls.Add(Me.cmd_削除)
		Me.Controls.Add(Me.cmd_戻る)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(178, 207)
		Me.MaximizeBox = False
		Me.Name = "frm2022除算情報"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.Fra_除算.ResumeLayout(False)
		CType(Me._imdte_除算期間_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._imdte_除算期間_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cbo_除算理由 As System.Windows.Forms.ComboBox
	Public WithEvents _imdte_除算期間_1 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents _imdte_除算期間_0 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents _Label1_13 As System.Windows.Forms.Label
	Public WithEvents _Label1_14 As System.Windows.Forms.Label
	Public WithEvents _Label1_16 As System.Windows.Forms.Label
	Public WithEvents Fra_除算 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_仮登録 As System.Windows.Forms.Button
	Public WithEvents cmd_削除 As System.Windows.Forms.Button
	Public WithEvents cmd_戻る As System.Windows.Forms.Button
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
#End Region 
End Class
