<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm1000メインメニュー
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Public WithEvents cmd_終了 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_15 As System.Windows.Forms.Button
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents _cmd_メイン_4 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_3 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_消防団選択 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_11 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_10 As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _cmd_メイン_5 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_6 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_7 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_8 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_9 As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _cmd_メイン_2 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_メイン_0 As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents lbl_バージョン As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm1000メインメニュー))
        Me.cmd_終了 = New System.Windows.Forms.Button()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._cmd_メイン_15 = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._cmd_メイン_17 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._cmd_メイン_4 = New System.Windows.Forms.Button()
        Me._cmd_メイン_3 = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.cmd_消防団選択 = New System.Windows.Forms.Button()
        Me._cmd_メイン_11 = New System.Windows.Forms.Button()
        Me._cmd_メイン_10 = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._cmd_メイン_5 = New System.Windows.Forms.Button()
        Me._cmd_メイン_6 = New System.Windows.Forms.Button()
        Me._cmd_メイン_7 = New System.Windows.Forms.Button()
        Me._cmd_メイン_8 = New System.Windows.Forms.Button()
        Me._cmd_メイン_9 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._cmd_メイン_2 = New System.Windows.Forms.Button()
        Me._cmd_メイン_1 = New System.Windows.Forms.Button()
        Me._cmd_メイン_0 = New System.Windows.Forms.Button()
        Me.lbl_バージョン = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_終了
        '
        Me.cmd_終了.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_終了.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_終了.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_終了.Image = CType(resources.GetObject("cmd_終了.Image"), System.Drawing.Image)
        Me.cmd_終了.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_終了.Location = New System.Drawing.Point(626, 427)
        Me.cmd_終了.Name = "cmd_終了"
        Me.cmd_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_終了.Size = New System.Drawing.Size(89, 57)
        Me.cmd_終了.TabIndex = 17
        Me.cmd_終了.Text = "終了"
        Me.cmd_終了.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_終了.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me._cmd_メイン_15)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(480, 356)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(201, 61)
        Me.Frame6.TabIndex = 5
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "パスワード変更"
        '
        '_cmd_メイン_15
        '
        Me._cmd_メイン_15.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_15.Location = New System.Drawing.Point(16, 16)
        Me._cmd_メイン_15.Name = "_cmd_メイン_15"
        Me._cmd_メイン_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_15.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_15.TabIndex = 16
        Me._cmd_メイン_15.Text = "パスワード変更"
        Me._cmd_メイン_15.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._cmd_メイン_17)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(480, 292)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(201, 61)
        Me.Frame5.TabIndex = 4
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "データベース編集処理"
        '
        '_cmd_メイン_17
        '
        Me._cmd_メイン_17.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_17.Location = New System.Drawing.Point(16, 16)
        Me._cmd_メイン_17.Name = "_cmd_メイン_17"
        Me._cmd_メイン_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_17.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_17.TabIndex = 13
        Me._cmd_メイン_17.Text = "データベース編集"
        Me._cmd_メイン_17.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._cmd_メイン_4)
        Me.Frame2.Controls.Add(Me._cmd_メイン_3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(48, 204)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(201, 113)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "印刷処理"
        '
        '_cmd_メイン_4
        '
        Me._cmd_メイン_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_4.Location = New System.Drawing.Point(16, 60)
        Me._cmd_メイン_4.Name = "_cmd_メイン_4"
        Me._cmd_メイン_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_4.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_4.TabIndex = 4
        Me._cmd_メイン_4.Text = "統　　　　　計"
        Me._cmd_メイン_4.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_3
        '
        Me._cmd_メイン_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_3.Location = New System.Drawing.Point(15, 18)
        Me._cmd_メイン_3.Name = "_cmd_メイン_3"
        Me._cmd_メイン_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_3.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_3.TabIndex = 3
        Me._cmd_メイン_3.Text = "名　　簿　　等"
        Me._cmd_メイン_3.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmd_消防団選択)
        Me.Frame4.Controls.Add(Me._cmd_メイン_11)
        Me.Frame4.Controls.Add(Me._cmd_メイン_10)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(480, 52)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(201, 149)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "基本設定処理"
        '
        'cmd_消防団選択
        '
        Me.cmd_消防団選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_消防団選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_消防団選択.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmd_消防団選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_消防団選択.Location = New System.Drawing.Point(16, 60)
        Me.cmd_消防団選択.Name = "cmd_消防団選択"
        Me.cmd_消防団選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_消防団選択.Size = New System.Drawing.Size(169, 37)
        Me.cmd_消防団選択.TabIndex = 11
        Me.cmd_消防団選択.Text = "消 防 団 選 択"
        Me.cmd_消防団選択.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_11
        '
        Me._cmd_メイン_11.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_11.Location = New System.Drawing.Point(16, 104)
        Me._cmd_メイン_11.Name = "_cmd_メイン_11"
        Me._cmd_メイン_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_11.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_11.TabIndex = 12
        Me._cmd_メイン_11.Text = "消防団 登録･追加"
        Me._cmd_メイン_11.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_10
        '
        Me._cmd_メイン_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_10.Location = New System.Drawing.Point(16, 16)
        Me._cmd_メイン_10.Name = "_cmd_メイン_10"
        Me._cmd_メイン_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_10.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_10.TabIndex = 10
        Me._cmd_メイン_10.Text = "基　本　設　定"
        Me._cmd_メイン_10.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._cmd_メイン_5)
        Me.Frame3.Controls.Add(Me._cmd_メイン_6)
        Me.Frame3.Controls.Add(Me._cmd_メイン_7)
        Me.Frame3.Controls.Add(Me._cmd_メイン_8)
        Me.Frame3.Controls.Add(Me._cmd_メイン_9)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(264, 52)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(201, 237)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "請求処理"
        '
        '_cmd_メイン_5
        '
        Me._cmd_メイン_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_5.Location = New System.Drawing.Point(16, 16)
        Me._cmd_メイン_5.Name = "_cmd_メイン_5"
        Me._cmd_メイン_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_5.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_5.TabIndex = 5
        Me._cmd_メイン_5.Text = "請求データ作成"
        Me._cmd_メイン_5.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_6
        '
        Me._cmd_メイン_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_6.Location = New System.Drawing.Point(16, 60)
        Me._cmd_メイン_6.Name = "_cmd_メイン_6"
        Me._cmd_メイン_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_6.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_6.TabIndex = 6
        Me._cmd_メイン_6.Text = "請求FD･CD作成"
        Me._cmd_メイン_6.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_7
        '
        Me._cmd_メイン_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_7.Location = New System.Drawing.Point(16, 104)
        Me._cmd_メイン_7.Name = "_cmd_メイン_7"
        Me._cmd_メイン_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_7.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_7.TabIndex = 7
        Me._cmd_メイン_7.Text = "請　求　取　消"
        Me._cmd_メイン_7.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_8
        '
        Me._cmd_メイン_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_8.Location = New System.Drawing.Point(16, 148)
        Me._cmd_メイン_8.Name = "_cmd_メイン_8"
        Me._cmd_メイン_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_8.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_8.TabIndex = 8
        Me._cmd_メイン_8.Text = "差　額　請　求"
        Me._cmd_メイン_8.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_9
        '
        Me._cmd_メイン_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_9.Location = New System.Drawing.Point(16, 192)
        Me._cmd_メイン_9.Name = "_cmd_メイン_9"
        Me._cmd_メイン_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_9.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_9.TabIndex = 9
        Me._cmd_メイン_9.Text = "FD･CD　内容確認"
        Me._cmd_メイン_9.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._cmd_メイン_2)
        Me.Frame1.Controls.Add(Me._cmd_メイン_1)
        Me.Frame1.Controls.Add(Me._cmd_メイン_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(48, 52)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(201, 149)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "台帳処理"
        '
        '_cmd_メイン_2
        '
        Me._cmd_メイン_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_2.Location = New System.Drawing.Point(16, 104)
        Me._cmd_メイン_2.Name = "_cmd_メイン_2"
        Me._cmd_メイン_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_2.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_2.TabIndex = 2
        Me._cmd_メイン_2.Text = "表　彰　情　報"
        Me._cmd_メイン_2.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_1
        '
        Me._cmd_メイン_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_1.Location = New System.Drawing.Point(16, 60)
        Me._cmd_メイン_1.Name = "_cmd_メイン_1"
        Me._cmd_メイン_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_1.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_1.TabIndex = 1
        Me._cmd_メイン_1.Text = "階　級　情　報"
        Me._cmd_メイン_1.UseVisualStyleBackColor = False
        '
        '_cmd_メイン_0
        '
        Me._cmd_メイン_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_メイン_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_メイン_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me._cmd_メイン_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_メイン_0.Location = New System.Drawing.Point(16, 16)
        Me._cmd_メイン_0.Name = "_cmd_メイン_0"
        Me._cmd_メイン_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_メイン_0.Size = New System.Drawing.Size(169, 37)
        Me._cmd_メイン_0.TabIndex = 0
        Me._cmd_メイン_0.Text = "個　人　情　報"
        Me._cmd_メイン_0.UseVisualStyleBackColor = False
        '
        'lbl_バージョン
        '
        Me.lbl_バージョン.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_バージョン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_バージョン.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_バージョン.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl_バージョン.Location = New System.Drawing.Point(48, 28)
        Me.lbl_バージョン.Name = "lbl_バージョン"
        Me.lbl_バージョン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_バージョン.Size = New System.Drawing.Size(89, 17)
        Me.lbl_バージョン.TabIndex = 27
        Me.lbl_バージョン.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_消防団名
        '
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(504, 0)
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
        Me.lbl_処理名.Size = New System.Drawing.Size(305, 17)
        Me.lbl_処理名.TabIndex = 23
        Me.lbl_処理名.Text = "1.0　メインメニュー"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_システム名.TabIndex = 22
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_メッセージ.TabIndex = 21
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        'frm1000メインメニュー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(723, 508)
        Me.Controls.Add(Me.cmd_終了)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lbl_バージョン)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(43, 145)
        Me.MaximizeBox = False
        Me.Name = "frm1000メインメニュー"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _cmd_メイン_17 As System.Windows.Forms.Button
End Class
