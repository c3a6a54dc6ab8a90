' Designer half of a Windows Forms form: it declares the WithEvents controls, so Handles clauses
' can bind to them. The controls are search-condition check boxes, GrapeCity date and text
' editors, a 所属 combo box, a sort ListBox with two move buttons, a clsGrid.DataGridViewEx grid and
' command buttons. It also holds private fields: a Hashtable commented as storing 所属 codes, a
' Date, a Boolean and a String, none of which is set here. Construction runs InitializeComponent,
' and Dispose frees the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents cmd_ファイル出力 As System.Windows.Forms.Button
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_1 As System.Windows.Forms.CheckBox
    Public WithEvents cbo_所属 As System.Windows.Forms.ComboBox
    Public WithEvents _chk_検索_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chk_検索_4 As System.Windows.Forms.CheckBox
    Public WithEvents _imdte_退職年月日_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_退職年月日_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents imtxt_メモ As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _imtxt_団員番号_1 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _imtxt_団員番号_0 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_カナ As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents lbl_退職年月日 As System.Windows.Forms.Label
    Public WithEvents lbl_団員番号 As System.Windows.Forms.Label
    Public WithEvents Fra_検索条件 As System.Windows.Forms.GroupBox
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_名簿メニュー As System.Windows.Forms.Button
    Public WithEvents cmd_全解除 As System.Windows.Forms.Button
    Public WithEvents cmd_全選択 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents imdte_基準日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents lst_ソート As System.Windows.Forms.ListBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents pfgrd_個人別名簿 As clsGrid.DataGridViewEx
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_29 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label

    '-- 所属コード格納用ハッシュテーブル --
    Private hash所属コード As Hashtable

    Private fdte_最終自勤務年月日 As Date
    Private fbln_退職 As Boolean

    Private fstr内部番号 As String

    ''' <summary>
    ''' InitializeComponent has to run before any member touches the control fields above, because
    ''' each stays Nothing until it creates them. The attribute makes the debugger step over this
    ''' code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' AndAlso short-circuits, so components is released only on an explicit Dispose and only
        ' when the container was created. When Disposing is False, only the base class call runs.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and comes after the owned components are released.
        MyBase.Dispose(Disposing)
    End Sub
End Class
