' Stand-in for the GrapeCity InputMan text box (GrapeCity.Win.Editors.GcTextBox): a WinForms TextBox that takes
' only the characters its Format allows (typed or pasted), converting width where the Format asks for it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.GrapeCity.Win.Editors

    Public Class GcTextBox
        Inherits EditorBase

        Private m_Format As String = ""
        Private m_NoSpace As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>Characters allowed: 9 half-width digits, H half-width, Ｚ full-width, K half-width katakana,
        ''' A upper-case and a lower-case letters, Ｔ surrogate pairs; several letters allow the union. "" allows all.</summary>
        Public Property Format As String
            Get
                Return m_Format
            End Get
            Set(ByVal value As String)
                m_Format = If(value, "")
            End Set
        End Property

        ''' <summary>Setting any value refuses spaces (half- and full-width).</summary>
        Public Property AllowSpace As AllowSpace
            Get
                Return AllowSpace.None
            End Get
            Set(ByVal value As AllowSpace)
                m_NoSpace = True
            End Set
        End Property

        ''' <summary>Selects the whole text when the box gets the focus.</summary>
        Public Property HighlightText As Boolean

        Public ReadOnly Property DropDownEditor As New DropDownEditor()

        ''' <summary>Text set from code is kept as it is; only typed and pasted text is filtered.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                ShowText(If(value, ""))
            End Set
        End Property

        ''' <summary>F2 shortcut: empties the box.</summary>
        Public Sub ShortcutClear()
            If Not [ReadOnly] Then Text = ""
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText Then SelectAll()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim s As String = Accept(e.KeyChar.ToString())
            If s = "" Then
                e.Handled = True
            ElseIf s <> e.KeyChar.ToString() Then
                e.Handled = True
                If Not [ReadOnly] Then
                    Dim room As Integer = If(MaxLength > 0, MaxLength - TextLength + SelectionLength, s.Length)
                    If room > 0 Then SelectedText = s.Substring(0, Math.Min(room, s.Length))
                End If
            End If
        End Sub

        ''' <summary>Text that the user pastes is filtered the same way as typed characters.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not m_Internal AndAlso Focused Then
                Dim s As String = Accept(MyBase.Text)
                If s <> MyBase.Text Then
                    Dim pos As Integer = SelectionStart
                    ShowText(s)
                    SelectionStart = Math.Min(pos, s.Length)
                    Return
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>The part of s that the Format and AllowSpace allow, each character converted to the width
        ''' the Format asks for where it isn't allowed as it is.</summary>
        Friend Function Accept(ByVal s As String) As String
            Dim sb As New System.Text.StringBuilder()
            Dim i As Integer = 0
            While i < s.Length
                Dim c As String = s.Substring(i, 1)
                If Char.IsHighSurrogate(s, i) AndAlso i + 1 < s.Length Then c = s.Substring(i, 2)
                i += c.Length
                If m_NoSpace AndAlso (c = " " OrElse c = "　") Then Continue While
                If Allowed(c) Then
                    sb.Append(c)
                    Continue While
                End If
                Dim wide As String = StrConv(c, VbStrConv.Wide, &H411)
                If Allowed(wide) Then
                    sb.Append(wide)
                    Continue While
                End If
                Dim narrow As String = StrConv(StrConv(c, VbStrConv.Katakana, &H411), VbStrConv.Narrow, &H411)
                If narrow <> "" AndAlso narrow.ToCharArray().All(Function(n) Allowed(n.ToString())) Then sb.Append(narrow)
            End While
            Return sb.ToString()
        End Function

        Private Function Allowed(ByVal c As String) As Boolean
            If m_Format = "" Then Return True
            If c.Length = 2 Then Return m_Format.Contains("Ｔ")
            Dim ch As Char = c(0)
            Dim half As Boolean = AscW(ch) < &H100 OrElse (AscW(ch) >= &HFF61 AndAlso AscW(ch) <= &HFF9F)
            For Each f As Char In m_Format
                Select Case f
                    Case "9"c
                        If ch >= "0"c AndAlso ch <= "9"c Then Return True
                    Case "H"c
                        If half Then Return True
                    Case "Ｚ"c
                        If Not half Then Return True
                    Case "K"c
                        If AscW(ch) >= &HFF61 AndAlso AscW(ch) <= &HFF9F Then Return True
                    Case "A"c
                        If ch >= "A"c AndAlso ch <= "Z"c Then Return True
                    Case "a"c
                        If ch >= "a"c AndAlso ch <= "z"c Then Return True
                End Select
            Next
            Return False
        End Function

    End Class

    ''' <summary>GcTextBox.DropDownEditor: only its Font is set.</summary>
    Public Class DropDownEditor
        Public Property Font As Font
    End Class

End Namespace
