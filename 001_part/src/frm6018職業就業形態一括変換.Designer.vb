<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6018職業就業形態一括変換
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub
    'Windows フォーム デザイナーで必要です。
    'フォームは Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents Lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用してください。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6018職業就業形態一括変換))
        Me.cmd_コードメニュー = New System.Windows.Forms.Button()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.Lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.cmd_職業コード一括変換 = New System.Windows.Forms.Button()
        Me.cmd_就業形態コード一括変換 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmd_コードメニュー
        '
        Me.cmd_コードメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_コードメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_コードメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_コードメニュー.Image = CType(resources.GetObject("cmd_コードメニュー.Image"), System.Drawing.Image)
        Me.cmd_コードメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_コードメニュー.Location = New System.Drawing.Point(329, 288)
        Me.cmd_コードメニュー.Name = "cmd_コードメニュー"
        Me.cmd_コードメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_コードメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_コードメニュー.TabIndex = 3
        Me.cmd_コードメニュー.Text = "ｺｰﾄﾞﾒﾆｭｰ"
        Me.cmd_コードメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_コードメニュー.UseVisualStyleBackColor = False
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
        Me.cmd_メインメニュー.TabIndex = 4
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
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
        Me.lbl_消防団名.TabIndex = 18
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_処理名
        '
        Me.Lbl_処理名.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_処理名.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_処理名.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_処理名.Name = "Lbl_処理名"
        Me.Lbl_処理名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_処理名.Size = New System.Drawing.Size(303, 17)
        Me.Lbl_処理名.TabIndex = 17
        Me.Lbl_処理名.Text = "6.1.8　職業・就業形態一括変換"
        Me.Lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(1, 352)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(522, 17)
        Me.lbl_メッセージ.TabIndex = 16
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        'cmd_職業コード一括変換
        '
        Me.cmd_職業コード一括変換.Location = New System.Drawing.Point(98, 108)
        Me.cmd_職業コード一括変換.Name = "cmd_職業コード一括変換"
        Me.cmd_職業コード一括変換.Size = New System.Drawing.Size(305, 28)
        Me.cmd_職業コード一括変換.TabIndex = 1
        Me.cmd_職業コード一括変換.Text = "職業コード一括変換"
        Me.cmd_職業コード一括変換.UseVisualStyleBackColor = True
        '
        'cmd_就業形態コード一括変換
        '
        Me.cmd_就業形態コード一括変換.Location = New System.Drawing.Point(98, 163)
        Me.cmd_就業形態コード一括変換.Name = "cmd_就業形態コード一括変換"
        Me.cmd_就業形態コード一括変換.Size = New System.Drawing.Size(305, 28)
        Me.cmd_就業形態コード一括変換.TabIndex = 2
        Me.cmd_就業形態コード一括変換.Text = "就業形態コード一括変換"
        Me.cmd_就業形態コード一括変換.UseVisualStyleBackColor = True
        '
        'frm6018職業就業形態一括変換
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.cmd_就業形態コード一括変換)
        Me.Controls.Add(Me.cmd_職業コード一括変換)
        Me.Controls.Add(Me.cmd_コードメニュー)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.Lbl_処理名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(88, 124)
        Me.MaximizeBox = False
        Me.Name = "frm6018職業就業形態一括変換"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_職業コード一括変換 As System.Windows.Forms.Button
    Friend WithEvents cmd_就業形態コード一括変換 As System.Windows.Forms.Button
#End Region
End Class
