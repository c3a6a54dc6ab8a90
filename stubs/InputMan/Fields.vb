' Stand-in for the GrapeCity InputMan editors (GrapeCity.Win.Editors.Fields): the field objects that describe how
' GcDateTime reads (DateField) and shows (DateDisplayField) a date, GcMask's pattern and GcNumber's display.
' Eras come from .NET's JapaneseCalendar (Meiji to Reiwa).
Imports System.Globalization
Imports System.Drawing

Namespace Global.GrapeCity.Win.Editors.Fields

    ''' <summary>Era names from .NET's JapaneseCalendar under ja-JP.</summary>
    Friend Module Era
        Friend ReadOnly Calendar As New JapaneseCalendar()
        Private ReadOnly Format As DateTimeFormatInfo = MakeFormat()
        ' The calendar's eras are numbered from 1 (Meiji) on; their letters are not exposed by .NET.
        Private ReadOnly Letters As String = "MTSHR"

        Private Function MakeFormat() As DateTimeFormatInfo
            Dim ci As New CultureInfo("ja-JP")
            ci.DateTimeFormat.Calendar = Calendar
            Return ci.DateTimeFormat
        End Function

        Friend Function InRange(ByVal d As Date) As Boolean
            Return d >= Calendar.MinSupportedDateTime AndAlso d <= Calendar.MaxSupportedDateTime
        End Function

        Friend Function Name(ByVal era As Integer, ByVal pattern As EraPattern) As String
            Dim full As String = Format.GetEraName(era)
            Select Case pattern
                Case EraPattern.D, EraPattern.Symbol, EraPattern.Initial, EraPattern.Ordinal
                    If era >= 1 AndAlso era <= Letters.Length Then Return Letters.Substring(era - 1, 1)
                    Return full.Substring(0, 1)
                Case EraPattern.S
                    Return full
                Case Else
                    Return full.Substring(0, 1)
            End Select
        End Function

        ''' <summary>The era that a typed name stands for (letter, first kanji or full name), or 0.</summary>
        Friend Function Parse(ByVal s As String) As Integer
            s = s.Trim()
            If s = "" Then Return 0
            For Each era As Integer In Calendar.Eras
                Dim full As String = Format.GetEraName(era)
                If String.Equals(s, full) OrElse s = full.Substring(0, 1) Then Return era
                If era <= Letters.Length AndAlso String.Equals(s, Letters.Substring(era - 1, 1), StringComparison.OrdinalIgnoreCase) Then Return era
            Next
            Return 0
        End Function
    End Module

    Public MustInherit Class DateField
    End Class

    Public Class DateEraField
        Inherits DateField
        Public Property Pattern As EraPattern = EraPattern.D
    End Class

    Public Class DateEraYearField
        Inherits DateField
    End Class

    Public Class DateYearField
        Inherits DateField
        Public Property YearDigit As YearDigitType = YearDigitType.D4
    End Class

    Public Class DateMonthField
        Inherits DateField
    End Class

    Public Class DateDayField
        Inherits DateField
    End Class

    Public Class DateHourField
        Inherits DateField
    End Class

    Public Class DateShortHourField
        Inherits DateField
    End Class

    Public Class DateMinuteField
        Inherits DateField
    End Class

    Public Class DateSecondField
        Inherits DateField
    End Class

    Public Class DateLiteralField
        Inherits DateField
        Public Property Text As String = ""
    End Class

    ''' <summary>A part of the shown date. Format returns Nothing when the date can't be shown (before Meiji).</summary>
    Public MustInherit Class DateDisplayField
        Friend MustOverride Function Format(ByVal d As Date) As String

        Protected Shared Function Pad(ByVal n As Integer, ByVal leadingZero As Boolean, Optional ByVal width As Integer = 2) As String
            Return If(leadingZero, n.ToString().PadLeft(width, "0"c), n.ToString())
        End Function
    End Class

    Public Class DateEraDisplayField
        Inherits DateDisplayField
        Public Property Pattern As EraPattern = EraPattern.D
        Friend Overrides Function Format(ByVal d As Date) As String
            If Not Era.InRange(d) Then Return Nothing
            Return Era.Name(Era.Calendar.GetEra(d), Pattern)
        End Function
    End Class

    Public Class DateEraYearDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        ''' <summary>Shows the first year of an era as 元.</summary>
        Public Property ShowTraditionalFirstYear As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            If Not Era.InRange(d) Then Return Nothing
            Dim y As Integer = Era.Calendar.GetYear(d)
            If y = 1 AndAlso ShowTraditionalFirstYear Then Return "元"
            Return Pad(y, ShowLeadingZero)
        End Function
    End Class

    Public Class DateYearDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Public Property YearDigit As YearDigitType = YearDigitType.D4
        Friend Overrides Function Format(ByVal d As Date) As String
            If YearDigit = YearDigitType.D2 Then Return Pad(d.Year Mod 100, ShowLeadingZero)
            Return Pad(d.Year, ShowLeadingZero, 4)
        End Function
    End Class

    Public Class DateMonthDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(d.Month, ShowLeadingZero)
        End Function
    End Class

    Public Class DateDayDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(d.Day, ShowLeadingZero)
        End Function
    End Class

    ''' <summary>Hour 0-23 (24 for midnight with MidnightAs24).</summary>
    Public Class DateHourDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Public Property MidnightAs24 As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(If(d.Hour = 0 AndAlso MidnightAs24, 24, d.Hour), ShowLeadingZero)
        End Function
    End Class

    ''' <summary>Hour 0-11 (Hour12Mode.S).</summary>
    Public Class DateShortHourDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Public Property Hour12Mode As Hour12Mode = Hour12Mode.S
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(d.Hour Mod 12, ShowLeadingZero)
        End Function
    End Class

    Public Class DateMinuteDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(d.Minute, ShowLeadingZero)
        End Function
    End Class

    Public Class DateSecondDisplayField
        Inherits DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Pad(d.Second, ShowLeadingZero)
        End Function
    End Class

    Public Class DateLiteralDisplayField
        Inherits DateDisplayField
        Public Property Text As String = ""
        Friend Overrides Function Format(ByVal d As Date) As String
            Return Text
        End Function
    End Class

    ' ---- GcMask ----
    Public MustInherit Class MaskField
    End Class

    ''' <summary>Pattern "\D": half-width digits, MinLength to MaxLength of them.</summary>
    Public Class MaskPatternField
        Inherits MaskField
        Public Property Pattern As String = ""
        Public Property MinLength As Integer
        Public Property MaxLength As Integer
    End Class

    Public Class MaskLiteralField
        Inherits MaskField
        Public Property Text As String = ""
    End Class

    ' ---- GcNumber ----
    Public MustInherit Class NumberDisplayField
    End Class

    Public Class NumberSignDisplayField
        Inherits NumberDisplayField
    End Class

    Public Class NumberIntegerPartDisplayField
        Inherits NumberDisplayField
        Public Property GroupSizes As Integer() = New Integer() {0}
    End Class

    Public Class NumberIntegerPartField
        Public Property MaxDigits As Integer = 9
        Public Property MinDigits As Integer = 1
        Public Property GroupSizes As Integer() = New Integer() {0}
        Public Property Font As Font
    End Class

    Public Class NumberDecimalPartField
        Public Property MaxDigits As Integer
    End Class

    ''' <summary>GcNumber.Fields: the integer and decimal parts.</summary>
    Public Class NumberFields
        Public ReadOnly Property IntegerPart As New NumberIntegerPartField()
        Public ReadOnly Property DecimalPart As New NumberDecimalPartField()
    End Class

End Namespace
