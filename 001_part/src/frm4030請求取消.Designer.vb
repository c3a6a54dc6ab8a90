<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm4030請求取消
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_取消 As System.Windows.Forms.Button
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents lbl_作成年月日 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lbl_請求年月日 As System.Windows.Forms.Label
    Public WithEvents lbl_請求見出し As System.Windows.Forms.Label
    Public WithEvents lbl_証明年月日 As System.Windows.Forms.Label
    Public WithEvents lbl_証明見出し As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents lbl_請求金額 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents lbl_請求人数 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm4030請求取消))
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_取消 = New System.Windows.Forms.Button()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.lbl_作成年月日 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_請求年月日 = New System.Windows.Forms.Label()
        Me.lbl_請求見出し = New System.Windows.Forms.Label()
        Me.lbl_証明年月日 = New System.Windows.Forms.Label()
        Me.lbl_証明見出し = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me.lbl_請求金額 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me.lbl_請求人数 = New System.Windows.Forms.Label()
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
        Me.cmd_メインメニュー.TabIndex = 1
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_取消
        '
        Me.cmd_取消.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_取消.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_取消.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_取消.Image = CType(resources.GetObject("cmd_取消.Image"), System.Drawing.Image)
        Me.cmd_取消.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_取消.Location = New System.Drawing.Point(8, 288)
        Me.cmd_取消.Name = "cmd_取消"
        Me.cmd_取消.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_取消.Size = New System.Drawing.Size(81, 57)
        Me.cmd_取消.TabIndex = 0
        Me.cmd_取消.Text = "取  消"
        Me.cmd_取消.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_取消.UseVisualStyleBackColor = False
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(325, 144)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(40, 17)
        Me._Label1_11.TabIndex = 17
        Me._Label1_11.Text = "名"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(325, 120)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(40, 17)
        Me._Label1_10.TabIndex = 16
        Me._Label1_10.Text = "千円"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(176, 48)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(130, 17)
        Me._Label1_1.TabIndex = 15
        Me._Label1_1.Text = "作成分 請求データ"
        '
        'lbl_作成年月日
        '
        Me.lbl_作成年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_作成年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_作成年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_作成年月日.Location = New System.Drawing.Point(105, 48)
        Me.lbl_作成年月日.Name = "lbl_作成年月日"
        Me.lbl_作成年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_作成年月日.Size = New System.Drawing.Size(70, 17)
        Me.lbl_作成年月日.TabIndex = 14
        Me.lbl_作成年月日.Text = "H99/99/99"
        Me.lbl_作成年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_消防団名.TabIndex = 13
        Me.lbl_消防団名.Text = "○○消防団"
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
        Me.lbl_処理名.TabIndex = 12
        Me.lbl_処理名.Text = "4.3　請求取消"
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
        Me.lbl_メッセージ.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(104, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(265, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "を取り消します。"
        '
        'lbl_請求年月日
        '
        Me.lbl_請求年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求年月日.Location = New System.Drawing.Point(216, 72)
        Me.lbl_請求年月日.Name = "lbl_請求年月日"
        Me.lbl_請求年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求年月日.Size = New System.Drawing.Size(130, 17)
        Me.lbl_請求年月日.TabIndex = 9
        Me.lbl_請求年月日.Text = "H99/99/99"
        Me.lbl_請求年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_請求見出し
        '
        Me.lbl_請求見出し.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求見出し.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求見出し.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求見出し.Location = New System.Drawing.Point(136, 72)
        Me.lbl_請求見出し.Name = "lbl_請求見出し"
        Me.lbl_請求見出し.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求見出し.Size = New System.Drawing.Size(89, 17)
        Me.lbl_請求見出し.TabIndex = 8
        Me.lbl_請求見出し.Text = "請求年月日"
        '
        'lbl_証明年月日
        '
        Me.lbl_証明年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_証明年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_証明年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_証明年月日.Location = New System.Drawing.Point(216, 96)
        Me.lbl_証明年月日.Name = "lbl_証明年月日"
        Me.lbl_証明年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_証明年月日.Size = New System.Drawing.Size(130, 17)
        Me.lbl_証明年月日.TabIndex = 7
        Me.lbl_証明年月日.Text = "H99/99/99"
        Me.lbl_証明年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_証明見出し
        '
        Me.lbl_証明見出し.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_証明見出し.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_証明見出し.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_証明見出し.Location = New System.Drawing.Point(136, 96)
        Me.lbl_証明見出し.Name = "lbl_証明見出し"
        Me.lbl_証明見出し.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_証明見出し.Size = New System.Drawing.Size(89, 17)
        Me.lbl_証明見出し.TabIndex = 6
        Me.lbl_証明見出し.Text = "証明年月日"
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(136, 120)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(100, 17)
        Me._Label1_6.TabIndex = 5
        Me._Label1_6.Text = "請求金額合計"
        '
        'lbl_請求金額
        '
        Me.lbl_請求金額.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求金額.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求金額.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求金額.Location = New System.Drawing.Point(250, 120)
        Me.lbl_請求金額.Name = "lbl_請求金額"
        Me.lbl_請求金額.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求金額.Size = New System.Drawing.Size(70, 17)
        Me.lbl_請求金額.TabIndex = 4
        Me.lbl_請求金額.Text = "999,999"
        Me.lbl_請求金額.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(136, 144)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(89, 17)
        Me._Label1_8.TabIndex = 3
        Me._Label1_8.Text = "請求人数"
        '
        'lbl_請求人数
        '
        Me.lbl_請求人数.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求人数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求人数.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求人数.Location = New System.Drawing.Point(250, 144)
        Me.lbl_請求人数.Name = "lbl_請求人数"
        Me.lbl_請求人数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求人数.Size = New System.Drawing.Size(70, 17)
        Me.lbl_請求人数.TabIndex = 2
        Me.lbl_請求人数.Text = "9,999"
        Me.lbl_請求人数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frm4030請求取消
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_取消)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.lbl_作成年月日)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_請求年月日)
        Me.Controls.Add(Me.lbl_請求見出し)
        Me.Controls.Add(Me.lbl_証明年月日)
        Me.Controls.Add(Me.lbl_証明見出し)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me.lbl_請求金額)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me.lbl_請求人数)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(440, 153)
        Me.MaximizeBox = False
        Me.Name = "frm4030請求取消"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.ResumeLayout(False)

    End Sub
End Class
