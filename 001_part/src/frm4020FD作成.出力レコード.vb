' Holds fixed-width record layouts for the per-person statement files and the invoice output
' files, plus a pairing of member number and kana name for the warning list. The statement
' structure's Text property returns its marshaled contents as one string.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices

Partial Friend Class frm4020FD作成
	Inherits System.Windows.Forms.Form

	'個人別請求調書用
	Partial Private Structure 個人別調書_DATA
		Public ReadOnly Property Text() As String
			Get
				Dim intSize As Integer = Marshal.SizeOf(Me)
				Dim strBuffer As String = Space(intSize)
				Dim udtData As 個人別調書_DATA = Me
				' Copies intSize bytes, the structure's marshaled size, from the local copy into
				' the space-filled buffer.
				RtlMoveMemory(strBuffer, udtData, intSize)
				Return strBuffer
			End Get
		End Property
	End Structure
	Private Structure OUT個人別調書_DATA
        ''' <summary>
        ''' Each output record is one fixed char array whose marshaled length matches its VB fixed
        ''' length, here 565.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=565), VBFixedString(565)> Public OUT個人別調書_RECORD() As Char
	End Structure
	Private Structure OUT個人別調書2_DATA
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=749), VBFixedString(749)> Public OUT個人別調書2_RECORD() As Char
	End Structure
	'請求書用
	Private Structure OUT請求書_DATA
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=612), VBFixedString(612)> Public OUT請求書_RECORD() As Char
	End Structure
	Private Structure OUT請求書2_DATA
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=919), VBFixedString(919)> Public OUT請求書2_RECORD() As Char
	End Structure
	'警告団員リスト
	Private Structure ftyp警告団員リスト
		Dim str団員番号 As String
		Dim str該当者カナ氏名 As String
	End Structure
End Class
