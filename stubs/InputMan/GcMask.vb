' Stand-in for the GrapeCity InputMan mask box (GrapeCity.Win.Editors.GcMask): a WinForms TextBox whose Fields give
' digit groups (pattern \D) and literals, e.g. the postal code 999-9999. Value is the digits alone, Text the
' digits with the literals.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports GrapeCity.Win.Editors.Fields

Namespace Global.GrapeCity.Win.Editors

    Public Class GcMask
        Inherits EditorBase

        Private ReadOnly m_Fields As FieldCollection(Of MaskField)

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            m_Fields = New FieldCollection(Of MaskField)(AddressOf FieldsChanged)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As FieldCollection(Of MaskField)
            Get
                Return m_Fields
            End Get
        End Property

        Public Property HighlightText As HighlightText = HighlightText.None

        ''' <summary>The digits without the literals ("" when empty).</summary>
        Public Property Value As String
            Get
                Return Digits(MyBase.Text)
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>The digits with the literals, e.g. 123-4567; "" when no digit is in. Setting it takes its digits.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If m_Fields Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                Dim before As String = Me.Value
                ShowText(Arrange(Digits(If(value, ""))))
                If Me.Value <> before Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>F2 shortcut: empties the box.</summary>
        Public Sub ShortcutClear()
            Text = ""
        End Sub

        Private Sub FieldsChanged()
            MaxLength = m_Fields.Sum(Function(f) If(TypeOf f Is MaskPatternField, DirectCast(f, MaskPatternField).MaxLength, DirectCast(f, MaskLiteralField).Text.Length))
        End Sub

        Private Function Digits(ByVal s As String) As String
            Return New String(StrConv(s, VbStrConv.Narrow, &H411).Where(Function(c) c >= "0"c AndAlso c <= "9"c).ToArray())
        End Function

        ''' <summary>The digits laid out over the fields: each literal follows once the group before it is full.</summary>
        Private Function Arrange(ByVal digits As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each f As MaskField In m_Fields
                If digits = "" Then Exit For
                If TypeOf f Is MaskPatternField Then
                    Dim n As Integer = Math.Min(DirectCast(f, MaskPatternField).MaxLength, digits.Length)
                    sb.Append(digits.Substring(0, n))
                    digits = digits.Substring(n)
                ElseIf digits <> "" Then
                    sb.Append(DirectCast(f, MaskLiteralField).Text)
                End If
            Next
            Return sb.ToString()
        End Function

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText <> HighlightText.None Then SelectAll()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            If Not (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) Then e.Handled = True
        End Sub

        ''' <summary>Typed digits are laid out again (literals put in) as they come.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not m_Internal AndAlso m_Fields IsNot Nothing Then
                Dim laid As String = Arrange(Digits(MyBase.Text))
                If laid <> MyBase.Text Then
                    ShowText(laid)
                    SelectionStart = laid.Length
                    Return
                End If
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
            MyBase.OnTextChanged(e)
        End Sub

    End Class

End Namespace
