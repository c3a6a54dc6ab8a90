<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usr_ドライブ
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows Form デザイナで必要です。
		InitializeComponent()
        UserControl_Initialize()
	End Sub

	'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents cbo_ドライブ As System.Windows.Forms.ComboBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbo_ドライブ = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cbo_ドライブ
        '
        Me.cbo_ドライブ.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_ドライブ.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_ドライブ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ドライブ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_ドライブ.Location = New System.Drawing.Point(0, 0)
        Me.cbo_ドライブ.Name = "cbo_ドライブ"
        Me.cbo_ドライブ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_ドライブ.Size = New System.Drawing.Size(53, 21)
        Me.cbo_ドライブ.TabIndex = 0
        '
        'usr_ドライブ
        '
        Me.Controls.Add(Me.cbo_ドライブ)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "usr_ドライブ"
        Me.Size = New System.Drawing.Size(320, 52)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
