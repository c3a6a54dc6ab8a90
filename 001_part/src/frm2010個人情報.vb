' Declares the designer half of a Windows Forms window for personal details: bank account fields,
' a bereaved-family representative's name, postal code and address, a join date, and occupation
' and employment-type pickers. The constructor builds every control through InitializeComponent,
' and Dispose releases the designer's component container before the base form cleans up. Option
' Strict Off permits late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors

Imports JBKensaku.recKensaku
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form

	'----------------------------------------------------------------------------------------------------------------
	'               Form      フォーム名    ：frm個人情報
	'----------------------------------------------------------------------------------------------------------------

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, and Public
    ''' exposes each control to other code in the program.
    ''' </summary>
    Public WithEvents cmd_戻る2 As System.Windows.Forms.Button
    Public WithEvents cbo_預金種目 As System.Windows.Forms.ComboBox
    Public WithEvents imtxt_口座名義人 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_口座番号 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_支店名称 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_支店コード As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_金融機関名称 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_金融機関コード As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_団員遺族代表者名 As GrapeCity.Win.Editors.GcTextBox
    ''' <summary>
    ''' A mask editor rather than a plain text box, so the postal code is typed into a fixed input
    ''' pattern.
    ''' </summary>
    Public WithEvents immsk_団員遺族郵便番号 As GrapeCity.Win.Editors.GcMask
    Public WithEvents imtxt_団員遺族住所2 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_団員遺族住所1 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents fra_口座情報 As System.Windows.Forms.GroupBox
    Public WithEvents imdte_入団日付 As GrapeCity.Win.Editors.GcDateTime
    Public WithEvents cbo_就業形態 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_職業 As System.Windows.Forms.ComboBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcImeフリガナ As GrapeCity.Win.Editors.GcIme

	''' <summary>
	''' Starts False, since Boolean fields default to False until set.
	''' </summary>
	Private fbln団員番号変更 As Boolean

	''' <summary>
	''' These lookup tables stay Nothing until created, so reading them first throws
	''' NullReferenceException.
	''' </summary>
	Private hash所属コード As Hashtable
	Private hash職業コード As Hashtable
	Private hash就業形態コード As Hashtable
	Private hash預金種目 As Hashtable

	'DB関連
	Private db As MdbAccess

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on a finalizer call, when managed components must not be touched;
        ' components stays Nothing if the designer added none.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run so the form's window handle and child controls are freed.
        MyBase.Dispose(Disposing)
    End Sub
End Class
