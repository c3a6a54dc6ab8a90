' Declares the controls and form-level state of a Windows Forms form: two check boxes, three
' buttons, two date editors, a drive-selection user control, labels and a shortcut component.
' Private record fields, warning-list arrays and counters hold data that the form's other
' partial-class code shares between calls. The constructor builds the controls, and Dispose
' releases the component container.
Option Strict Off
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm4020FD作成
	Inherits System.Windows.Forms.Form

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets handler methods in this partial class bind to these controls' events with
	''' Handles clauses.
	''' </summary>
	Public WithEvents chk_追加情報 As System.Windows.Forms.CheckBox
	Public WithEvents cmd_HD作成 As System.Windows.Forms.Button
	Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
	Public WithEvents usr_ドライブ As 請求システム.usr_ドライブ
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_FD作成 As System.Windows.Forms.Button
	Public WithEvents imdte_証明年月日 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents imdte_請求年月日 As GrapeCity.Win.Editors.GcDateTime
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents lbl_請求人数 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents lbl_請求金額 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents lbl_作成年月日 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut

	'
	'/ **********************************************************************************
	'/  処 理 名  ：ＦＤ作成処理
	'/  関 数 名  ：
	'/  処理説明  ：ＣＳＶファイルを作成します
	'/  パラメタ  ：
	'/
	'/  戻 り 値  ：
	'/
	'/  備    考  ：
	'/ **********************************************************************************
	'
	'/ =================================================================================
	'/  変数定義
	'/ =================================================================================
	Dim fbln_チェック As Boolean


	' 暗号化用の共通鍵生成.
	' 受信ファイルの解凍用.

	Private WithEvents cCrypt As clsCryptFile = New clsCryptFile()

	' レコード構造体
	Private 請求書_REC As 請求書_DATA
	Private OUT請求書_REC As OUT請求書_DATA
	Private OUT請求書2_REC As OUT請求書2_DATA
	Private 個人別調書_REC As 個人別調書_DATA
	Private OUT個人別調書_REC As OUT個人別調書_DATA
	Private OUT個人別調書2_REC As OUT個人別調書2_DATA
	''' <summary>
	''' These arrays are declared without bounds, so each stays Nothing until it is ReDim'd; code
	''' that reads them must allow for that.
	''' </summary>
	Private f遅延団員() As ftyp警告団員リスト
	Private f未支給団員() As ftyp警告団員リスト
	Private f準則外階級団員() As ftyp警告団員リスト
	Private flng内部番号 As Integer
	Private fstr直近退職年月日 As String
	Private fdte退職年月日 As Date
	Private fint退職報償金_金額 As Integer
	Private fint退職報償金_年数 As Integer
	Private fbln要チェックB詳細チェック As Boolean
	'Ver.010 件数を保持する変数を追加 2013/03/26
	Private flngチェック1件数 As Integer
	''' <summary>
	''' Like the other Integer fields, these counters start at zero when the form is created.
	''' </summary>
	Private flngチェック2件数 As Integer
	Private flngチェック3件数 As Integer

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' The Form base must be initialized before InitializeComponent creates the child controls
		' and adds them to it.
		MyBase.New()
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, and the Nothing check
		' covers a form whose designer never created the container.
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base call runs in every case, so the form's own window and child controls are
		' released as well.
		MyBase.Dispose(Disposing)
	End Sub
End Class
