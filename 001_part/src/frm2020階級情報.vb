' Partial declaration of a Windows Forms form that holds designer-made fields: four buttons, three
' group boxes, nine labels, a shortcut component and twenty grid columns. The constructor calls
' InitializeComponent before any other code touches these fields. Dispose releases the components
' container first and then hands off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm2020階級情報
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any Handles clause on one of these fields attaches its handler when
    ''' the field is assigned and follows it to a new object if the field is reassigned.
    ''' </summary>
    Public WithEvents _cmd_戻る_98 As System.Windows.Forms.Button
    Public WithEvents _cmd_戻る_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_戻る_1 As System.Windows.Forms.Button
    Public WithEvents cmd_検索 As System.Windows.Forms.Button
    Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Frame1_2 As System.Windows.Forms.GroupBox
    Public WithEvents _Label1_30 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    ''' <summary>
    ''' Column objects only; no grid is declared here, so their order and visibility depend on the
    ''' grid they are added to. 再入 and 退職 are check box columns with Boolean cells; the rest show
    ''' text.
    ''' </summary>
    Public WithEvents 請求作業日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 請求基礎階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 請求勤務年数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 請求金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 支給日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 支給区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 支給基礎階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 支給勤務年数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 支給金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 自勤務年月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 明細番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 再入 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Public WithEvents 自勤務期間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 至勤務期間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 退職 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Public WithEvents 退職事由 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 自除算期間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 至除算期間 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents 除算理由 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' DebuggerNonUserCode lets the debugger step over this constructor under Just My Code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when reached from the finalizer, and then managed components must not
        ' be touched; components stays Nothing when no component needed the container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the form's own resources are released even when components is
        ' Nothing.
        MyBase.Dispose(Disposing)
    End Sub

End Class
