' Stand-in for the GrapeCity InputMan date box (GrapeCity.Win.Editors.GcDateTime): a WinForms TextBox holding a
' Date? Value. While focused it shows the date as its Fields describe (e.g. H22/04/01) and reads what is typed
' back through the same Fields; otherwise it shows DisplayText, built from DisplayFields. Eras come from .NET's
' JapaneseCalendar (Fields.vb).
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Windows.Forms
Imports GrapeCity.Win.Editors.Fields

Namespace Global.GrapeCity.Win.Editors

    ''' <summary>Field list with Clear/AddRange that makes its owner show its value again.</summary>
    Public Class FieldCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly m_Changed As Action

        Friend Sub New(ByVal changed As Action)
            m_Changed = changed
        End Sub

        Public Sub AddRange(ByVal items As IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each item As T In items
                MyBase.InsertItem(Count, item)
            Next
            m_Changed()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            m_Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Changed()
        End Sub
    End Class

    Public Class GcDateTime
        Inherits EditorBase

        Private m_Value As Date?
        Private ReadOnly m_Fields As FieldCollection(Of DateField)
        Private ReadOnly m_DisplayFields As FieldCollection(Of DateDisplayField)

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            m_Fields = New FieldCollection(Of DateField)(AddressOf ShowValue)
            m_DisplayFields = New FieldCollection(Of DateDisplayField)(AddressOf ShowValue)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As FieldCollection(Of DateField)
            Get
                Return m_Fields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As FieldCollection(Of DateDisplayField)
            Get
                Return m_DisplayFields
            End Get
        End Property

        Public Property HighlightText As HighlightText = HighlightText.None
        Public Property EditMode As EditMode = EditMode.Insert
        ''' <summary>Stands in the display for a part of the date that can't be shown.</summary>
        Public Property PromptChar As Char = "_"c

        ''' <summary>The date (a Date, Nothing when the box is empty). Declared As Object, as the program's
        ''' DateDiff/DateAdd calls need to bind; what is set is taken as a Date? (CDate). Setting it raises
        ''' ValueChanged (and TextChanged).</summary>
        Public Property Value As Object
            Get
                If m_Value.HasValue Then Return m_Value.Value
                Return Nothing
            End Get
            Set(ByVal value As Object)
                Dim d As Date? = Nothing
                If value IsNot Nothing Then d = CDate(value)
                SetValue(d)
            End Set
        End Property

        Private Sub SetValue(ByVal value As Date?)
            Dim same As Boolean = (m_Value.HasValue = value.HasValue) AndAlso (Not value.HasValue OrElse m_Value.Value = value.Value)
            m_Value = value
            ShowValue()
            If Not same Then OnValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>The date as a number that orders like it (yyyyMMddHHmmss), 0 when empty.</summary>
        Public Property Number As Decimal
            Get
                If Not m_Value.HasValue Then Return 0D
                Return Decimal.Parse(m_Value.Value.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture))
            End Get
            Set(ByVal value As Decimal)
                If value = 0D Then
                    Me.Value = Nothing
                Else
                    Me.Value = Date.ParseExact(Decimal.Truncate(value).ToString("00000000000000"), "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
                End If
            End Set
        End Property

        ''' <summary>The value as DisplayFields show it ("" when empty); a part that can't be shown gives PromptChar.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                If Not m_Value.HasValue Then Return ""
                If m_DisplayFields.Count = 0 Then Return EditText(m_Value.Value)
                Dim sb As New System.Text.StringBuilder()
                For Each f As DateDisplayField In m_DisplayFields
                    Dim s As String = f.Format(m_Value.Value)
                    sb.Append(If(s, PromptChar.ToString()))
                Next
                Return sb.ToString()
            End Get
        End Property

        ''' <summary>Setting the text from code reads it through Fields into Value (empty or unreadable: Nothing).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If m_Internal OrElse m_Fields Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                SetValue(ParseText(If(value, "")))
            End Set
        End Property

        ''' <summary>F2 shortcut: empties the box.</summary>
        Public Sub ShortcutClear()
            Value = Nothing
        End Sub

        ''' <summary>F3 shortcut: today's date (with the time when the fields hold a time).</summary>
        Public Sub SetNow()
            Value = If(m_Fields.Any(Function(f) TypeOf f Is DateHourField OrElse TypeOf f Is DateShortHourField), Date.Now, Date.Today)
        End Sub

        Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Private Sub ShowValue()
            If m_Fields Is Nothing OrElse m_DisplayFields Is Nothing Then Return
            If Not m_Value.HasValue Then
                ShowText("")
            ElseIf Focused Then
                ShowText(EditText(m_Value.Value))
            Else
                ShowText(DisplayText)
            End If
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            ShowValue()
            MyBase.OnEnter(e)
            If HighlightText <> HighlightText.None Then SelectAll()
        End Sub

        ''' <summary>What was typed becomes the Value before the form's Leave handlers run.</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Commit()
            If Not Focused Then ShowText(If(m_Value.HasValue, DisplayText, ""))
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            ShowText(If(m_Value.HasValue, DisplayText, ""))
        End Sub

        ''' <summary>Typing that forms a whole date sets Value at once, as the fields fill.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not m_Internal AndAlso Focused Then
                Dim d As Date? = ParseText(MyBase.Text)
                If d.HasValue AndAlso Not (m_Value.HasValue AndAlso m_Value.Value = d.Value) Then
                    m_Value = d
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>Empty text empties the value; text that is not a date shows the last value again.</summary>
        Private Sub Commit()
            Dim s As String = MyBase.Text.Trim()
            If s = "" Then
                Value = Nothing
                Return
            End If
            Dim d As Date? = ParseText(s)
            If d.HasValue Then SetValue(d) Else ShowValue()
        End Sub

        ''' <summary>The date as the edit Fields write it: era letter or name, two-digit numbers, literals.</summary>
        Private Function EditText(ByVal d As Date) As String
            Dim sb As New System.Text.StringBuilder()
            Dim inEra As Boolean = Era.InRange(d)
            For Each f As DateField In m_Fields
                If TypeOf f Is DateEraField Then
                    sb.Append(If(inEra, Era.Name(Era.Calendar.GetEra(d), DirectCast(f, DateEraField).Pattern), PromptChar.ToString()))
                ElseIf TypeOf f Is DateEraYearField Then
                    sb.Append(If(inEra, Era.Calendar.GetYear(d).ToString("00"), New String(PromptChar, 2)))
                ElseIf TypeOf f Is DateYearField Then
                    sb.Append(If(DirectCast(f, DateYearField).YearDigit = YearDigitType.D2, (d.Year Mod 100).ToString("00"), d.Year.ToString("0000")))
                ElseIf TypeOf f Is DateMonthField Then
                    sb.Append(d.Month.ToString("00"))
                ElseIf TypeOf f Is DateDayField Then
                    sb.Append(d.Day.ToString("00"))
                ElseIf TypeOf f Is DateHourField Then
                    sb.Append(d.Hour.ToString("00"))
                ElseIf TypeOf f Is DateShortHourField Then
                    sb.Append((d.Hour Mod 12).ToString("00"))
                ElseIf TypeOf f Is DateMinuteField Then
                    sb.Append(d.Minute.ToString("00"))
                ElseIf TypeOf f Is DateSecondField Then
                    sb.Append(d.Second.ToString("00"))
                ElseIf TypeOf f Is DateLiteralField Then
                    sb.Append(DirectCast(f, DateLiteralField).Text)
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Reads text written as the Fields describe. Numbers may be separated by the literals (or spaces, punctuation)
        ''' or run together in two-digit (year: four-digit) groups. Parts without a field: month and day the first
        ''' of the era year, time 0. Returns Nothing when the text is not a date of the calendar.</summary>
        Friend Function ParseText(ByVal s As String) As Date?
            s = StrConv(If(s, ""), VbStrConv.Narrow, &H411).Trim()
            If s = "" Then Return Nothing
            ' Split into runs of digits and runs of other characters, dropping the literals, spaces and punctuation.
            Dim seps As String = " " & String.Concat(m_Fields.OfType(Of DateLiteralField)().Select(Function(l) l.Text))
            Dim items As New List(Of String)
            Dim cur As String = ""
            For Each c As Char In s
                If seps.IndexOf(c) >= 0 OrElse Char.IsPunctuation(c) Then
                    If cur <> "" Then items.Add(cur)
                    cur = ""
                ElseIf cur <> "" AndAlso Char.IsDigit(c) <> Char.IsDigit(cur(0)) Then
                    items.Add(cur)
                    cur = c
                Else
                    cur &= c
                End If
            Next
            If cur <> "" Then items.Add(cur)

            Dim eraNo As Integer = 0, eraYear As Integer = -1, year As Integer = -1
            Dim month As Integer = -1, day As Integer = -1, hour As Integer = 0, minute As Integer = 0, second As Integer = 0
            Dim k As Integer = 0
            Dim parts = m_Fields.Where(Function(f) Not TypeOf f Is DateLiteralField).ToList()
            For n As Integer = 0 To parts.Count - 1
                Dim f As DateField = parts(n)
                If k >= items.Count Then Return Nothing
                If TypeOf f Is DateEraField Then
                    If Char.IsDigit(items(k)(0)) Then Return Nothing
                    eraNo = Era.Parse(items(k))
                    If eraNo = 0 Then Return Nothing
                    k += 1
                    Continue For
                End If
                If Not Char.IsDigit(items(k)(0)) Then Return Nothing
                Dim width As Integer = If(TypeOf f Is DateYearField AndAlso DirectCast(f, DateYearField).YearDigit = YearDigitType.D4, 4, 2)
                Dim digits As String = items(k)
                ' A run longer than the field, with more number fields to come, gives the field its width.
                If digits.Length > width AndAlso n < parts.Count - 1 Then
                    items(k) = digits.Substring(width)
                    digits = digits.Substring(0, width)
                Else
                    k += 1
                End If
                Dim v As Integer = Integer.Parse(digits)
                If TypeOf f Is DateEraYearField Then
                    eraYear = v
                ElseIf TypeOf f Is DateYearField Then
                    year = If(digits.Length <= 2, Globalization.CultureInfo.InvariantCulture.Calendar.ToFourDigitYear(v), v)
                ElseIf TypeOf f Is DateMonthField Then
                    month = v
                ElseIf TypeOf f Is DateDayField Then
                    day = v
                ElseIf TypeOf f Is DateHourField OrElse TypeOf f Is DateShortHourField Then
                    hour = v
                ElseIf TypeOf f Is DateMinuteField Then
                    minute = v
                ElseIf TypeOf f Is DateSecondField Then
                    second = v
                End If
            Next
            If k < items.Count Then Return Nothing
            If hour > 23 OrElse minute > 59 OrElse second > 59 Then Return Nothing

            Try
                Dim d As Date
                If eraNo <> 0 OrElse eraYear >= 0 Then
                    If eraNo = 0 OrElse eraYear < 1 Then Return Nothing
                    If day >= 0 Then
                        d = Era.Calendar.ToDateTime(eraYear, month, day, 0, 0, 0, 0, eraNo)
                        If Era.Calendar.GetEra(d) <> eraNo Then Return Nothing
                    Else
                        ' No day field: the first day of that year that lies in the era.
                        Dim y As Integer = Era.Calendar.ToDateTime(eraYear, 12, 31, 0, 0, 0, 0, eraNo).Year
                        d = New Date(y, If(month > 0, month, 1), 1)
                        While Era.Calendar.GetEra(d) <> eraNo
                            d = d.AddDays(1)
                            If d.Year <> y Then Return Nothing
                        End While
                    End If
                Else
                    If year < 0 Then Return Nothing
                    d = New Date(year, If(month > 0, month, 1), If(day > 0, day, 1))
                End If
                Return d.Add(New TimeSpan(hour, minute, second))
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
