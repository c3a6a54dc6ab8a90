' Declares the private control fields that the R_退職所得受給申告書 section report lays out: labels, lines,
' box shapes and a few text boxes. No values, sizes or positions are set here, so each field stays
' Nothing until a control object is assigned to it. A control is only drawn once it sits in a
' report section's Controls collection, where its Location and Size, not the order of these
' declarations, fix where it appears. Each field is declared WithEvents, so any Handles clause in
' this class binds to whichever control the field holds at that moment.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Partial Public Class R_退職所得受給申告書
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents means that assigning a new control to this field detaches Handles-bound event
    ''' handlers from the old object and attaches them to the new one. While the field is Nothing,
    ''' no handler runs, and reading a member through it throws NullReferenceException.
    ''' </summary>
    Private WithEvents テキスト81 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト159 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' An ActiveReports Line is drawn between its X1/Y1 and X2/Y2 points inside its section. A line
    ''' with no assigned coordinates does not render as a visible rule.
    ''' </summary>
    Private WithEvents 線71 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト167 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト78 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト125 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト97 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A Shape draws only an outline (rectangle, rounded rectangle or ellipse, chosen by its Style)
    ''' and carries no text. Any wording that appears inside a ボックス outline must come from a Label
    ''' or TextBox placed over it.
    ''' </summary>
    Private WithEvents ボックス12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents 線75 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト171 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Unlike the Label fields, an ActiveReports TextBox supports DataField binding and an
    ''' OutputFormat. That makes the txt-prefixed fields in this class the only ones here that can
    ''' take a value from a data source during rendering; the Label fields show whatever their Text
    ''' holds.
    ''' </summary>
    Private WithEvents txt団員郵便番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents 線18 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Because this is a TextBox, any date formatting has to come from its OutputFormat or from the
    ''' value that is assigned, since nothing on this line sets a format.
    ''' </summary>
    Private WithEvents txt退職年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt団員住所1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト87 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト103 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト91 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト106 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト90 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト175 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト80 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト166 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト107 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト76 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線76 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト152 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト26 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Width and CanGrow or CanShrink on this TextBox decide whether a long value wraps or is
    ''' clipped. Neither is set here, so the control's defaults apply until something assigns them.
    ''' </summary>
    Private WithEvents txt支払者団体名称 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト146 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト158 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線64 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト100 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt至勤務期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト163 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents 線22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents ボックス6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト145 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト94 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト102 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト111 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' This TextBox follows the same DataField and OutputFormat rules as the other txt fields.
    ''' Rebinding it means replacing its DataField or its assigned value, not this declaration.
    ''' </summary>
    Private WithEvents txt団員氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト169 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト113 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線69 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト89 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト147 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The Label, Shape and Line fields from here down use the same three types and the same
    ''' WithEvents rules as the fields above. Only the naming differs, and it has no effect on
    ''' behavior.
    ''' </summary>
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shape1 and Shape2 draw outlines like the ボックス fields above and carry no text of their own.
    ''' </summary>
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Private limits these fields to code inside R_退職所得受給申告書. Renaming or removing one means
    ''' updating every reference and Handles clause in the class, or the project will fail to
    ''' compile.
    ''' </summary>
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
