' Declares the fields of a section report: one Detail section, many Line, Label and Shape
' controls, nine TextBox controls, and four private working fields for a path string, an MdbAccess
' object, a DataTable and an integer position. Partial lets the other parts of this class use
' every field here by name, so the controls and the working fields form the state those parts
' share. Each control field is Friend, so code elsewhere in the same assembly can also reach it.
' Every field starts as Nothing, or zero for the integer, until something assigns it.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class R_退職所得受給申告書
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Detail is the band ActiveReports repeats for each record of the report's data source, so
    ''' controls placed in it print once per record rather than once per report. It must be assigned
    ''' before any control is added to it or any member of it is used. Until then, such access
    ''' throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' Line controls only draw rules and have no value of their own. WithEvents turns each field
    ''' into a property. A Handles clause in another part of the class can then attach an event
    ''' handler, and assigning a new object to the field moves the handler to that object.
    ''' </summary>
    Friend WithEvents 線25 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' txt勤務年数 is the first of the nine TextBox fields in this class; all the other control fields
    ''' are Labels, Lines, Shapes or the Detail section. Renaming any field here breaks every
    ''' reference to it in the other parts of the partial class until they are changed too.
    ''' </summary>
    Friend WithEvents txt勤務年数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents 線67 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Numbers in these control names do not follow the order on the page or even the order of
    ''' declaration. テキスト47 is declared before テキスト40, and テキスト109 before テキスト177. Read a control's
    ''' placement from its own location settings, never from where it sits in this list.
    ''' </summary>
    Friend WithEvents テキスト47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト109 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト177 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト40 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt支払者所在地１ is one of a pair with txt支払者所在地２, which is declared much further down. They are
    ''' two independent controls. Each holds and prints only its own text, so a change to one leaves
    ''' the other as it was.
    ''' </summary>
    Friend WithEvents txt支払者所在地１ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents 線9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト110 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト174 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト149 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト173 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト79 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト96 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト75 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt団員住所2 ends in a half-width digit, unlike the full-width digits of the txt支払者所在地 pair.
    ''' This is just how the names are spelled and has no effect on how the controls behave.
    ''' </summary>
    Friend WithEvents txt団員住所2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents 線53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト105 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト162 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト108 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線27 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' txt作成年度 is a TextBox like txt勤務年数. Lines and Labels are declared around it with no grouping
    ''' by type, so finding every control of one kind means searching by type rather than scanning a
    ''' block.
    ''' </summary>
    Friend WithEvents txt作成年度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents 線8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト104 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト92 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト176 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト84 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト155 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt支払者郵便番号 is declared separately from the two txt支払者所在地 fields that share its prefix.
    ''' Nothing in the declarations links these three fields, so any rule that keeps their contents
    ''' consistent must live in the code that fills them.
    ''' </summary>
    Friend WithEvents txt支払者郵便番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents テキスト165 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト112 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線57 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' ボックス9 is one of five Shape fields: ボックス9, ボックス7, ボックス3, ボックス11 and Shape3. Shapes draw
    ''' frames or boxes and hold no value. When Shapes and other controls overlap, which one is
    ''' drawn on top depends on the order in which they are added to the section.
    ''' </summary>
    Friend WithEvents ボックス9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents 線49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ボックス7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents 線70 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト93 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト82 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線66 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト180 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト164 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト178 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト88 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt自勤務期間 is a TextBox declared between two Labels. Its contents come from whatever code
    ''' assigns or binds it; the declaration only reserves the name and the WithEvents wiring.
    ''' </summary>
    Friend WithEvents txt自勤務期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents テキスト74 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト83 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト148 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト95 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ボックス3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents テキスト85 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト77 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ボックス11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents 線37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト144 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線68 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト168 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt支払者所在地２ is the second half of the pair begun by txt支払者所在地１. Because it is a separate
    ''' object, clearing or hiding one of the pair does not clear or hide the other.
    ''' </summary>
    Friend WithEvents txt支払者所在地２ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents テキスト3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents テキスト101 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents 線51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線77 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents 線36 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' From Label18 onward the names change to English-style prefixes such as Label, Line and
    ''' Shape. These are the same control types as the Japanese-named fields above, and the prefix
    ''' changes nothing at run time.
    ''' </summary>
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' txt自特定役員勤務期間 and txt至特定役員勤務期間 are declared side by side as two separate TextBoxes. Code that
    ''' fills one has to fill the other itself, or the second stays empty.
    ''' </summary>
    Friend WithEvents txt自特定役員勤務期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txt至特定役員勤務期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Line5 is the first of a run of Line fields, Line5 to Line22, placed among the Labels. As
    ''' with the Japanese-named lines, the number says nothing about position or drawing order.
    ''' </summary>
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Label48 is declared after Label57, out of numeric sequence. Later, Label77 follows Label83
    ''' in the same way. A missing number in one place is not a sign that the field does not exist,
    ''' so search the whole list before adding a control with that name.
    ''' </summary>
    Friend WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' 線34 and テキスト179 break into the run of English-named Labels. Fields of both naming styles are
    ''' mixed here, and neither style marks a separate section or group.
    ''' </summary>
    Friend WithEvents 線34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents テキスト179 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label68 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label69 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label70 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label71 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shape3 is the last of the five Shape fields and the only one with an English-style name.
    ''' </summary>
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label72 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label73 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label74 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label75 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label76 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label78 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label79 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label80 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label81 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label82 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label83 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label77 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label84 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label85 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label86 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label87 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label88 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label89 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label90 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label91 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label92 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label93 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label94 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label95 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label96 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label97 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label98 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label99 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label100 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label101 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Label102 is the last control field. Any new control needs a field declared alongside these
    ''' so that the other parts of the class can refer to it by name.
    ''' </summary>
    Friend WithEvents Label102 As GrapeCity.ActiveReports.SectionReportModel.Label

    '================================================================================ 
    '   クラス変数宣言 
    '================================================================================ 
    ''' <summary>
    ''' Dim at class level makes these fields Private to the report. They live as long as the report
    ''' instance, not just one print run.
    ''' </summary>
    Dim strDBPath As String     ' DBのパス
    ''' <summary>
    ''' db stays Nothing until it is assigned, so any member called on it first throws a
    ''' NullReferenceException. It shares the instance's lifetime with strDBPath, so both must be
    ''' set consistently before database work begins.
    ''' </summary>
    Dim db As MdbAccess         ' Accessクラス 
    ''' <summary>
    ''' dt stays Nothing until a table is assigned to it. A DataTable keeps its rows in memory, so
    ''' once it is filled, reading it does not depend on db staying open.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' rowIndex starts at 0 when the report is created. Nothing in this declaration sets it back to
    ''' 0, so code that reruns the report on the same instance must reset it itself, or it will
    ''' start from the value left by the previous run.
    ''' </summary>
    Dim rowIndex As Integer
End Class
