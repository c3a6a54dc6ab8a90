' Declares the controls of a Windows Forms screen for the designer: buttons, checkboxes, a list
' box, a group box, labels, two GrapeCity number editors, a shortcut component, a grid and a set
' of grid text columns. It also holds a date field, a string field and a DataSet shared by the
' form's other partial code. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before the base form's own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm4010請求作成
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls, and
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Public WithEvents cmd_クリア As System.Windows.Forms.Button
    Public WithEvents imNum_件数 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents imNum_金額 As GrapeCity.Win.Editors.GcNumber
    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_請求内訳書 As System.Windows.Forms.Button
    Public WithEvents cmd_請求データ作成 As System.Windows.Forms.Button
    Public WithEvents cmd_全解除 As System.Windows.Forms.Button
    Public WithEvents cmd_全選択 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents lst_ソート As System.Windows.Forms.ListBox
    Public WithEvents Fra_ソート As System.Windows.Forms.GroupBox
    Public WithEvents pfgrd_請求 As clsGrid.DataGridViewEx
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents chk_退職所得受給申告書 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_個人別調書 As System.Windows.Forms.CheckBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    ''' <summary>
    ''' These grid columns are fields, so code can refer to each column directly instead of by an
    ''' index or a name string.
    ''' </summary>
    Friend WithEvents 選択 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 請求金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職年度 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk_源泉徴収票 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes these fields Private; until assigned, the date is Date.MinValue and
    ''' the string is Nothing.
    ''' </summary>
    Dim fdte_最終自勤務年月日 As Date

    Dim fstr_内部番号 As String

    ''' <summary>帳票データセット</summary>
    Private dsRpt As New DataSet()

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components stays Nothing when no component was added to the container, so it is checked
        ' first; when Disposing is False (finalizer path), managed objects are left alone.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both paths so the form's handle and child controls are still
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
