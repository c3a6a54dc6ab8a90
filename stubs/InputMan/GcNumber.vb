' Stand-in for the GrapeCity InputMan number box (GrapeCity.Win.Editors.GcNumber): a WinForms TextBox holding a
' Decimal Value, typed as digits (and a minus sign), shown with the group separators of its display fields.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports GrapeCity.Win.Editors.Fields

Namespace Global.GrapeCity.Win.Editors

    Public Class GcNumber
        Inherits EditorBase

        Private m_Value As Decimal
        Private ReadOnly m_DisplayFields As FieldCollection(Of NumberDisplayField)

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            m_DisplayFields = New FieldCollection(Of NumberDisplayField)(AddressOf ShowValue)
            TextAlign = HorizontalAlignment.Right
            ShowValue()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As New NumberFields()

        Public ReadOnly Property DisplayFields As FieldCollection(Of NumberDisplayField)
            Get
                Return m_DisplayFields
            End Get
        End Property

        Public Property HighlightText As Boolean
        Public Property ValueSign As ValueSignControl = ValueSignControl.Both

        ''' <summary>The number (integer boxes: 0 is "not entered"). Setting it raises ValueChanged and TextChanged.</summary>
        Public Property Value As Decimal
            Get
                Return m_Value
            End Get
            Set(ByVal value As Decimal)
                Dim changed As Boolean = (value <> m_Value)
                m_Value = Decimal.Round(value, Fields.DecimalPart.MaxDigits)
                ShowValue()
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>F2 shortcut: 0.</summary>
        Public Sub SetZero()
            Value = 0D
        End Sub

        ''' <summary>Group separators as the integer part gives them while focused, as the display fields (if any)
        ''' give them otherwise.</summary>
        Private Sub ShowValue()
            If m_DisplayFields Is Nothing Then Return
            Dim sizes As Integer() = Fields.IntegerPart.GroupSizes
            Dim shown = m_DisplayFields.OfType(Of NumberIntegerPartDisplayField)().FirstOrDefault()
            If shown IsNot Nothing AndAlso Not Focused Then sizes = shown.GroupSizes
            Dim nf As New Globalization.NumberFormatInfo()
            nf.NumberGroupSizes = If(sizes, New Integer() {0})
            nf.NumberDecimalDigits = Fields.DecimalPart.MaxDigits
            ShowText(m_Value.ToString("N", nf))
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            ShowValue()
            SelectAll()
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Commit()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            ShowValue()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim c As Char = e.KeyChar
            If c = "-"c Then
                ' Only in front, and not in boxes that take positive numbers only.
                If SelectionStart <> 0 OrElse ValueSign = ValueSignControl.PositiveOnly OrElse ValueSign = ValueSignControl.Positive Then e.Handled = True
                Return
            End If
            If c = "."c AndAlso Fields.DecimalPart.MaxDigits > 0 Then Return
            If Not Char.IsDigit(c) OrElse AscW(c) > 127 Then
                e.Handled = True
                Return
            End If
            ' No more integer digits than MaxDigits.
            Dim rest As String = MyBase.Text.Remove(SelectionStart, SelectionLength)
            Dim intPart As String = rest.Split("."c)(0)
            If intPart.Count(Function(ch) Char.IsDigit(ch)) >= Fields.IntegerPart.MaxDigits AndAlso Not rest.Substring(0, SelectionStart).Contains(".") Then e.Handled = True
        End Sub

        ''' <summary>Typed digits become the Value once the box is left; empty text is 0.</summary>
        Private Sub Commit()
            Dim s As String = MyBase.Text.Replace(",", "").Trim()
            Dim d As Decimal
            If s = "" OrElse s = "-" Then
                Value = 0D
            ElseIf Decimal.TryParse(s, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, d) Then
                Value = d
            Else
                ShowValue()
            End If
        End Sub

    End Class

End Namespace
