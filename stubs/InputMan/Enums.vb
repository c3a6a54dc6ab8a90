' Stand-in for the GrapeCity InputMan editors (GrapeCity.Win.Editors): the enumerations the program's designers set.
' Only the members the program names exist; see stubs/InputMan/GcDateTime.vb for what the stand-in does.
Namespace Global.GrapeCity.Win.Editors

    ''' <summary>Border look of the editors (mapped onto the standard BorderStyle).</summary>
    Public Enum FlatStyleEx
        Standard
        Flat
        Popup
        System
        StandardControl
        [Single]
    End Enum

    ''' <summary>When the text is selected on entry.</summary>
    Public Enum HighlightText
        None
        [Select]
        All
        AllField
        Focus
        Always
    End Enum

    Public Enum EditMode
        Insert
        Overwrite
        InsertDelete
        AlwaysInplace
    End Enum

    ''' <summary>Space input of GcTextBox. Each of these names refuses spaces; a box that sets none accepts them.</summary>
    Public Enum AllowSpace
        None
        No
        Disable
    End Enum

    ''' <summary>How an era is written: D and the letter/symbol names as a letter (H), S as the full name (平成),
    ''' the others as the first kanji (平), which fits the forms' 73- and 33-pixel date boxes.</summary>
    Public Enum EraPattern
        D
        S
        G
        Full
        Kanji
        Symbol
        Initial
        AbbreviateName1
        Ordinal
        Gg
        JapaneseEra
        GeneralJapaneseEra
        FullName
    End Enum

    Public Enum ValueSignControl
        Both
        Positive
        NegativeSign
        PositiveOnly
    End Enum

    Public Enum YearDigitType
        D2
        D4
    End Enum

    Public Enum Hour12Mode
        S
    End Enum

    Public Enum ReadingStringOutputMode
        Half
    End Enum

End Namespace
