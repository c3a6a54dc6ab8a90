' Designer-generated part of a Windows Forms form that declares its controls. These are date
' pickers (some in pairs with _0/_1 suffixes), several group boxes and labels, a check box, a
' button and a GrapeCity shortcut component. The constructor builds the base form first and then
' the controls. Dispose releases the designer's component container before the base cleanup runs.
' Two private string fields carry a folder segment and a field separator for CSV output.
Option Explicit On

Imports 請求システム.clsDB
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports GrapeCity.Win.Editors.Fields.Behaviors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base form must be constructed before InitializeComponent creates and attaches the
        ' controls to it.
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is released only on an explicit Dispose call (Disposing True), and only if
        ' the designer created one; on the finalizer path managed objects are left alone.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container existed, so the base form always releases its own
        ' resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
    Public WithEvents imdte_所属基準日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_13 As System.Windows.Forms.Label
    Public WithEvents _Label2_10 As System.Windows.Forms.Label
    Public WithEvents _Frame2_5 As System.Windows.Forms.GroupBox
    Public WithEvents _imdte_入団日付_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_入団日付_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Frame2_4 As System.Windows.Forms.GroupBox
    Public WithEvents imdte_在職年基準日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_12 As System.Windows.Forms.Label
    Public WithEvents _Label2_9 As System.Windows.Forms.Label
    Public WithEvents _Frame2_2 As System.Windows.Forms.GroupBox
    Public WithEvents _imdte_授与年月日_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_授与年月日_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Frame2_0 As System.Windows.Forms.GroupBox
    Public WithEvents _imdte_退職年月日_1 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _imdte_退職年月日_0 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_6 As System.Windows.Forms.Label
    Public WithEvents _Label2_5 As System.Windows.Forms.Label
    Public WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
    Public WithEvents imdte_年齢別基準日 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents _Label2_11 As System.Windows.Forms.Label
    Public WithEvents _Label2_29 As System.Windows.Forms.Label
    Public WithEvents _Frame2_3 As System.Windows.Forms.GroupBox
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared Friend rather than Public, so it is reachable only from within this assembly.
    ''' </summary>
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut

    ''' <summary>
    ''' Starts with a backslash, so it reads as a subfolder segment rather than a full path.
    ''' </summary>
    Private mstrCSVDir As String = "\CSV"
    ''' <summary>
    ''' The comma is the separator between CSV fields; both fields here are set only by their
    ''' initializers.
    ''' </summary>
    Private mstrDelimit As String = ","

End Class
