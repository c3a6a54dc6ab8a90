' Declares the designer half of a Windows Forms form: buttons, GrapeCity date, text and number
' editors, check boxes, labels, and a clsGrid.DataGridViewEx grid with five text columns. It also
' holds form-level state fields and a DataSet. The constructor calls InitializeComponent. Dispose
' releases the components container before the base form's own cleanup.
Imports clsGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm4040請求差額
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these controls;
    ''' assigning a new control to a field moves those handlers to the new instance.
    ''' </summary>
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_請求内訳書 As System.Windows.Forms.Button
    Public WithEvents cmd_請求書 As System.Windows.Forms.Button
    Public WithEvents cmd_選択 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents imdte_証明年月日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents imdte_請求年月日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imtxt_団員番号_1 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _imtxt_団員番号_0 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents imNum_既支給金額 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents imNum_差額 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents pfgrd_差額 As clsGrid.DataGridViewEx
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents chk_個人別調書 As System.Windows.Forms.CheckBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    ''' <summary>
    ''' These column fields are separate from the grid field, so code can refer to a column by name
    ''' instead of by index.
    ''' </summary>
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職年月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支給金額 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Nothing here gives these fields a value, so the Date fields start as Date.MinValue and the
    ''' Boolean ones as False until other code sets them.
    ''' </summary>
    Dim flng内部番号 As Integer
    Dim fdte退職年月日 As Date
    Dim fbln_退職 As Boolean
    Dim fdte_最終自勤務年月日 As Date
    Dim fdte直近退職日 As Date '最終退職者の退職日を示す

    Dim fbln請求日 As Boolean '請求日が不明な場合に発生

    ''''' 20180223
    Private dsRpt As DataSet = New DataSet()

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components is Nothing when no container-owned component exists, hence the check;
        ' Disposing is passed on so the base form runs its own cleanup either way.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
