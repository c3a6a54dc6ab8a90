<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm0010消防団選択
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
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
    Public WithEvents lst_消防団 As System.Windows.Forms.ListBox
    Public WithEvents cmd_戻る As System.Windows.Forms.Button
    Public WithEvents cmd_選択 As System.Windows.Forms.Button
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents cmd_インポート As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm0010消防団選択))
        Me.lst_消防団 = New System.Windows.Forms.ListBox
        Me.cmd_戻る = New System.Windows.Forms.Button
        Me.cmd_選択 = New System.Windows.Forms.Button
        Me.lbl_メッセージ = New System.Windows.Forms.Label
        Me.lbl_システム名 = New System.Windows.Forms.Label
        Me.lbl_処理名 = New System.Windows.Forms.Label
        Me.cmd_インポート = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lst_消防団
        '
        Me.lst_消防団.BackColor = System.Drawing.SystemColors.Window
        Me.lst_消防団.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_消防団.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_消防団.Location = New System.Drawing.Point(24, 64)
        Me.lst_消防団.Name = "lst_消防団"
        Me.lst_消防団.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_消防団.Size = New System.Drawing.Size(473, 186)
        Me.lst_消防団.Sorted = True
        Me.lst_消防団.TabIndex = 0
        '
        'cmd_戻る
        '
        Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
        Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_戻る.Location = New System.Drawing.Point(424, 272)
        Me.cmd_戻る.Name = "cmd_戻る"
        Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
        Me.cmd_戻る.TabIndex = 3
        Me.cmd_戻る.Text = "戻　る"
        Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_戻る.UseVisualStyleBackColor = False
        '
        'cmd_選択
        '
        Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
        Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_選択.Location = New System.Drawing.Point(328, 272)
        Me.cmd_選択.Name = "cmd_選択"
        Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_選択.TabIndex = 2
        Me.cmd_選択.Text = "選 択"
        Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_選択.UseVisualStyleBackColor = False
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
        Me.lbl_メッセージ.TabIndex = 5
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
        Me.lbl_システム名.TabIndex = 4
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_処理名.Size = New System.Drawing.Size(321, 17)
        Me.lbl_処理名.TabIndex = 3
        Me.lbl_処理名.Text = "0.1　消防団選択"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmd_インポート
        '
        Me.cmd_インポート.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_インポート.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_インポート.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_インポート.Image = CType(resources.GetObject("cmd_インポート.Image"), System.Drawing.Image)
        Me.cmd_インポート.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_インポート.Location = New System.Drawing.Point(24, 272)
        Me.cmd_インポート.Name = "cmd_インポート"
        Me.cmd_インポート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_インポート.Size = New System.Drawing.Size(186, 57)
        Me.cmd_インポート.TabIndex = 1
        Me.cmd_インポート.Text = "旧バージョンデータの取込"
        Me.cmd_インポート.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_インポート.UseVisualStyleBackColor = False
        '
        'frm0010消防団選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.cmd_インポート)
        Me.Controls.Add(Me.lst_消防団)
        Me.Controls.Add(Me.cmd_戻る)
        Me.Controls.Add(Me.cmd_選択)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(167, 143)
        Me.MaximizeBox = False
        Me.Name = "frm0010消防団選択"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
