Partial Public Class R_源泉徴収票
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_源泉徴収票))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shp整理欄 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.線36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt支払金額 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤続年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line整理欄02 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職所得控除額 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線53 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt支払者郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線48 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職年度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線51 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt就職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt支払者電話番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt源泉徴収税額 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線52 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職年度2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線50 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lbl整理欄 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線45 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line整理欄01 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線49 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt退職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線47 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線46 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lbl個人番号 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line個人番号12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号斜線小 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号01 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号02 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号03 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号07 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号04 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号05 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号06 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号08 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号09 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line個人番号11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lbl法人番号02 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl法人番号01 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line法人番号12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号03 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号04 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号05 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号06 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号07 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号08 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号09 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号02 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号01 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lbl法人番号注意書 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl整理欄1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl整理欄2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt提出用 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line個人番号斜線大 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号斜線大 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt源泉徴収Ver = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line個人番号00 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line法人番号00 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.テキスト21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払金額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤続年数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職所得控除額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払者郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt就職年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払者住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払者電話番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt源泉徴収税額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年度2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払者住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl整理欄, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支払者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl個人番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl法人番号02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl法人番号01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl法人番号注意書, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl整理欄1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl整理欄2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt提出用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt源泉徴収Ver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnCount = 2
        Me.Detail.ColumnDirection = GrapeCity.ActiveReports.SectionReportModel.ColumnDirection.AcrossDown
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape1, Me.Shp整理欄, Me.線36, Me.テキスト21, Me.テキスト35, Me.線43, Me.txt支払金額, Me.線44, Me.テキスト27, Me.テキスト29, Me.線21, Me.線19, Me.txt勤続年数, Me.Line整理欄02, Me.txt退職所得控除額, Me.線24, Me.線39, Me.テキスト58, Me.テキスト22, Me.線53, Me.txt支払者郵便番号, Me.線48, Me.テキスト54, Me.テキスト28, Me.txt氏名, Me.線40, Me.テキスト41, Me.線17, Me.テキスト47, Me.テキスト44, Me.線15, Me.txt退職年度, Me.線51, Me.txt郵便番号, Me.テキスト39, Me.テキスト37, Me.線22, Me.txt就職年月日, Me.テキスト49, Me.テキスト33, Me.テキスト52, Me.txt支払者住所2, Me.テキスト62, Me.テキスト48, Me.テキスト53, Me.線38, Me.txt支払者電話番号, Me.txt住所1, Me.線25, Me.テキスト56, Me.テキスト42, Me.線23, Me.線41, Me.テキスト36, Me.テキスト55, Me.txt源泉徴収税額, Me.線52, Me.txt退職年度2, Me.テキスト32, Me.線50, Me.テキスト23, Me.テキスト57, Me.txt住所2, Me.テキスト20, Me.テキスト50, Me.線37, Me.テキスト34, Me.txt支払者住所1, Me.lbl整理欄, Me.線45, Me.Line整理欄01, Me.線49, Me.テキスト40, Me.線26, Me.テキスト45, Me.txt支払者, Me.テキスト30, Me.線18, Me.線27, Me.テキスト25, Me.txt退職年月日, Me.テキスト46, Me.テキスト51, Me.線28, Me.テキスト38, Me.線47, Me.テキスト19, Me.テキスト18, Me.線16, Me.線20, Me.線46, Me.テキスト61, Me.テキスト43, Me.テキスト26, Me.テキスト31, Me.Line1, Me.lbl個人番号, Me.Line個人番号12, Me.Line個人番号斜線小, Me.Line個人番号01, Me.Line個人番号02, Me.Line個人番号03, Me.Line個人番号07, Me.Line個人番号04, Me.Line個人番号05, Me.Line個人番号06, Me.Line個人番号08, Me.Line個人番号09, Me.Line個人番号10, Me.Line個人番号11, Me.Line15, Me.lbl法人番号02, Me.lbl法人番号01, Me.Line法人番号12, Me.Line法人番号03, Me.Line法人番号04, Me.Line法人番号05, Me.Line法人番号06, Me.Line法人番号07, Me.Line法人番号08, Me.Line法人番号09, Me.Line法人番号10, Me.Line法人番号11, Me.Line法人番号02, Me.Line法人番号13, Me.Line法人番号01, Me.lbl法人番号注意書, Me.lbl整理欄1, Me.lbl整理欄2, Me.txt提出用, Me.Label8, Me.Label4, Me.Line個人番号斜線大, Me.Line法人番号斜線大, Me.txt源泉徴収Ver, Me.Line個人番号00, Me.Line法人番号00})
        Me.Detail.Height = 4.025321!
        Me.Detail.Name = "Detail"
        '
        'Shape1
        '
        Me.Shape1.Height = 3.374!
        Me.Shape1.Left = 0.253!
        Me.Shape1.LineWeight = 2.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.35!
        Me.Shape1.Width = 5.165354!
        '
        'Shp整理欄
        '
        Me.Shp整理欄.Height = 0.2322835!
        Me.Shp整理欄.Left = 0.254!
        Me.Shp整理欄.LineWeight = 2.0!
        Me.Shp整理欄.Name = "Shp整理欄"
        Me.Shp整理欄.RoundingRadius = 9.999999!
        Me.Shp整理欄.Top = 3.752!
        Me.Shp整理欄.Width = 4.20015!
        '
        '線36
        '
        Me.線36.Height = 0.0!
        Me.線36.Left = 0.2531732!
        Me.線36.LineWeight = 1.0!
        Me.線36.Name = "線36"
        Me.線36.Top = 1.454701!
        Me.線36.Width = 5.159029!
        Me.線36.X1 = 0.2531732!
        Me.線36.X2 = 5.412202!
        Me.線36.Y1 = 1.454701!
        Me.線36.Y2 = 1.454701!
        '
        'テキスト21
        '
        Me.テキスト21.Height = 0.1181102!
        Me.テキスト21.HyperLink = Nothing
        Me.テキスト21.Left = 1.719315!
        Me.テキスト21.Name = "テキスト21"
        Me.テキスト21.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト21.Text = "（役職名）"
        Me.テキスト21.Top = 0.9858031!
        Me.テキスト21.Width = 0.503937!
        '
        'テキスト35
        '
        Me.テキスト35.Height = 0.1102362!
        Me.テキスト35.HyperLink = Nothing
        Me.テキスト35.Left = 0.3082914!
        Me.テキスト35.Name = "テキスト35"
        Me.テキスト35.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト35.Text = "地方税法第５０条の６第１項第２号及び"
        Me.テキスト35.Top = 1.87911!
        Me.テキスト35.Width = 1.46063!
        '
        '線43
        '
        Me.線43.Height = 1.173229!
        Me.線43.Left = 2.723313!
        Me.線43.LineWeight = 1.0!
        Me.線43.Name = "線43"
        Me.線43.Top = 1.215724!
        Me.線43.Width = 0.0!
        Me.線43.X1 = 2.723313!
        Me.線43.X2 = 2.723313!
        Me.線43.Y1 = 1.215724!
        Me.線43.Y2 = 2.388953!
        '
        'txt支払金額
        '
        Me.txt支払金額.CanGrow = False
        Me.txt支払金額.DataField = "支払金額"
        Me.txt支払金額.Height = 0.1944444!
        Me.txt支払金額.Left = 1.812228!
        Me.txt支払金額.Name = "txt支払金額"
        Me.txt支払金額.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 14pt; text-align: right"
        Me.txt支払金額.Text = "支払金額"
        Me.txt支払金額.Top = 1.535803!
        Me.txt支払金額.Width = 0.8909722!
        '
        '線44
        '
        Me.線44.Height = 0.3942211!
        Me.線44.Left = 2.794146!
        Me.線44.LineWeight = 1.0!
        Me.線44.Name = "線44"
        Me.線44.Top = 2.388953!
        Me.線44.Width = 0.0!
        Me.線44.X1 = 2.794146!
        Me.線44.X2 = 2.794146!
        Me.線44.Y1 = 2.388953!
        Me.線44.Y2 = 2.783174!
        '
        'テキスト27
        '
        Me.テキスト27.Height = 0.1102362!
        Me.テキスト27.HyperLink = Nothing
        Me.テキスト27.Left = 2.108685!
        Me.テキスト27.Name = "テキスト27"
        Me.テキスト27.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト27.Text = "        千         円"
        Me.テキスト27.Top = 1.464937!
        Me.テキスト27.Width = 0.6732284!
        '
        'テキスト29
        '
        Me.テキスト29.Height = 0.1194444!
        Me.テキスト29.HyperLink = Nothing
        Me.テキスト29.Left = 0.909!
        Me.テキスト29.Name = "テキスト29"
        Me.テキスト29.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト29.Text = "1月1日の住所"
        Me.テキスト29.Top = 0.8640001!
        Me.テキスト29.Width = 0.75!
        '
        '線21
        '
        Me.線21.Height = 0.706724!
        Me.線21.Left = 1.684!
        Me.線21.LineWeight = 1.0!
        Me.線21.Name = "線21"
        Me.線21.Top = 0.509!
        Me.線21.Width = 0.0004239082!
        Me.線21.X1 = 1.684!
        Me.線21.X2 = 1.684424!
        Me.線21.Y1 = 0.509!
        Me.線21.Y2 = 1.215724!
        '
        '線19
        '
        Me.線19.Height = 0.0!
        Me.線19.Left = 0.2527796!
        Me.線19.LineWeight = 1.0!
        Me.線19.Name = "線19"
        Me.線19.Top = 1.770673!
        Me.線19.Width = 5.159422!
        Me.線19.X1 = 0.2527796!
        Me.線19.X2 = 5.412202!
        Me.線19.Y1 = 1.770673!
        Me.線19.Y2 = 1.770673!
        '
        'txt勤続年数
        '
        Me.txt勤続年数.CanGrow = False
        Me.txt勤続年数.DataField = "勤続年数"
        Me.txt勤続年数.Height = 0.1692913!
        Me.txt勤続年数.Left = 2.057504!
        Me.txt勤続年数.Name = "txt勤続年数"
        Me.txt勤続年数.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 11pt; text-align: right"
        Me.txt勤続年数.Text = "勤続年数"
        Me.txt勤続年数.Top = 2.579898!
        Me.txt勤続年数.Width = 0.5!
        '
        'Line整理欄02
        '
        Me.Line整理欄02.Height = 0.232285!
        Me.Line整理欄02.Left = 2.799!
        Me.Line整理欄02.LineWeight = 1.0!
        Me.Line整理欄02.Name = "Line整理欄02"
        Me.Line整理欄02.Top = 3.752!
        Me.Line整理欄02.Width = 0.0!
        Me.Line整理欄02.X1 = 2.799!
        Me.Line整理欄02.X2 = 2.799!
        Me.Line整理欄02.Y1 = 3.752!
        Me.Line整理欄02.Y2 = 3.984285!
        '
        'txt退職所得控除額
        '
        Me.txt退職所得控除額.CanGrow = False
        Me.txt退職所得控除額.DataField = "退職所得控除額"
        Me.txt退職所得控除額.Height = 0.1692913!
        Me.txt退職所得控除額.Left = 0.2752205!
        Me.txt退職所得控除額.Name = "txt退職所得控除額"
        Me.txt退職所得控除額.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 11pt; text-align: right"
        Me.txt退職所得控除額.Text = "退職所得控除額"
        Me.txt退職所得控除額.Top = 2.585803!
        Me.txt退職所得控除額.Width = 0.9386919!
        '
        '線24
        '
        Me.線24.Height = 1.059252!
        Me.線24.Left = 4.48373!
        Me.線24.LineWeight = 1.0!
        Me.線24.Name = "線24"
        Me.線24.Top = 1.329701!
        Me.線24.Width = 0.0!
        Me.線24.X1 = 4.48373!
        Me.線24.X2 = 4.48373!
        Me.線24.Y1 = 1.329701!
        Me.線24.Y2 = 2.388953!
        '
        '線39
        '
        Me.線39.Height = 0.0!
        Me.線39.Left = 0.2527796!
        Me.線39.LineWeight = 1.0!
        Me.線39.Name = "線39"
        Me.線39.Top = 2.389424!
        Me.線39.Width = 5.159422!
        Me.線39.X1 = 0.2527796!
        Me.線39.X2 = 5.412202!
        Me.線39.Y1 = 2.389424!
        Me.線39.Y2 = 2.389424!
        '
        'テキスト58
        '
        Me.テキスト58.Height = 0.1381944!
        Me.テキスト58.HyperLink = Nothing
        Me.テキスト58.Left = 2.723252!
        Me.テキスト58.Name = "テキスト58"
        Me.テキスト58.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト58.Text = "源 泉 徴 収 税 額"
        Me.テキスト58.Top = 1.272811!
        Me.テキスト58.Width = 0.8909722!
        '
        'テキスト22
        '
        Me.テキスト22.Height = 0.1102362!
        Me.テキスト22.HyperLink = Nothing
        Me.テキスト22.Left = 0.3082914!
        Me.テキスト22.Name = "テキスト22"
        Me.テキスト22.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト22.Text = "所得税法第２０１条第１項第１号並びに"
        Me.テキスト22.Top = 1.464937!
        Me.テキスト22.Width = 1.46063!
        '
        '線53
        '
        Me.線53.Height = 0.933071!
        Me.線53.Left = 5.087897!
        Me.線53.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線53.LineWeight = 0.0!
        Me.線53.Name = "線53"
        Me.線53.Top = 1.455882!
        Me.線53.Width = 0.0!
        Me.線53.X1 = 5.087897!
        Me.線53.X2 = 5.087897!
        Me.線53.Y1 = 1.455882!
        Me.線53.Y2 = 2.388953!
        '
        'txt支払者郵便番号
        '
        Me.txt支払者郵便番号.CanGrow = False
        Me.txt支払者郵便番号.DataField = "支払者郵便番号"
        Me.txt支払者郵便番号.Height = 0.1181102!
        Me.txt支払者郵便番号.Left = 2.041!
        Me.txt支払者郵便番号.Name = "txt支払者郵便番号"
        Me.txt支払者郵便番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt支払者郵便番号.Text = "支払者郵便番号"
        Me.txt支払者郵便番号.Top = 3.263!
        Me.txt支払者郵便番号.Width = 0.511811!
        '
        '線48
        '
        Me.線48.Height = 0.933071!
        Me.線48.Left = 3.020535!
        Me.線48.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線48.LineWeight = 0.0!
        Me.線48.Name = "線48"
        Me.線48.Top = 1.455882!
        Me.線48.Width = 0.0!
        Me.線48.X1 = 3.020535!
        Me.線48.X2 = 3.020535!
        Me.線48.Y1 = 1.455882!
        Me.線48.Y2 = 2.388953!
        '
        'テキスト54
        '
        Me.テキスト54.Height = 0.1102362!
        Me.テキスト54.HyperLink = Nothing
        Me.テキスト54.Left = 2.984276!
        Me.テキスト54.Name = "テキスト54"
        Me.テキスト54.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト54.Text = "         千        円"
        Me.テキスト54.Top = 1.464937!
        Me.テキスト54.Width = 0.6338583!
        '
        'テキスト28
        '
        Me.テキスト28.Height = 0.1381944!
        Me.テキスト28.HyperLink = Nothing
        Me.テキスト28.Left = 0.9004174!
        Me.テキスト28.Name = "テキスト28"
        Me.テキスト28.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト28.Text = "氏         名"
        Me.テキスト28.Top = 1.030291!
        Me.テキスト28.Width = 0.75!
        '
        'txt氏名
        '
        Me.txt氏名.CanGrow = False
        Me.txt氏名.DataField = "氏名"
        Me.txt氏名.Height = 0.125!
        Me.txt氏名.Left = 2.283882!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt氏名.Text = "氏名"
        Me.txt氏名.Top = 1.033047!
        Me.txt氏名.Width = 2.188195!
        '
        '線40
        '
        Me.線40.Height = 0.0!
        Me.線40.Left = 0.2538677!
        Me.線40.LineWeight = 1.0!
        Me.線40.Name = "線40"
        Me.線40.Top = 2.548452!
        Me.線40.Width = 5.158334!
        Me.線40.X1 = 0.2538677!
        Me.線40.X2 = 5.412202!
        Me.線40.Y1 = 2.548452!
        Me.線40.Y2 = 2.548452!
        '
        'テキスト41
        '
        Me.テキスト41.Height = 0.1145833!
        Me.テキスト41.HyperLink = Nothing
        Me.テキスト41.Left = 0.2421496!
        Me.テキスト41.Name = "テキスト41"
        Me.テキスト41.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト41.Text = "退  職  所  得  控  除  額"
        Me.テキスト41.Top = 2.405488!
        Me.テキスト41.Width = 1.226389!
        '
        '線17
        '
        Me.線17.Height = 0.0!
        Me.線17.Left = 0.253!
        Me.線17.LineWeight = 1.0!
        Me.線17.Name = "線17"
        Me.線17.Top = 3.023!
        Me.線17.Width = 5.159!
        Me.線17.X1 = 0.253!
        Me.線17.X2 = 5.412!
        Me.線17.Y1 = 3.023!
        Me.線17.Y2 = 3.023!
        '
        'テキスト47
        '
        Me.テキスト47.Height = 0.1194444!
        Me.テキスト47.HyperLink = Nothing
        Me.テキスト47.Left = 1.081!
        Me.テキスト47.Name = "テキスト47"
        Me.テキスト47.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト47.Text = "住 所 （ 居 所 ）"
        Me.テキスト47.Top = 3.253!
        Me.テキスト47.Width = 0.663!
        '
        'テキスト44
        '
        Me.テキスト44.Height = 0.1145833!
        Me.テキスト44.HyperLink = Nothing
        Me.テキスト44.Left = 4.190575!
        Me.テキスト44.Name = "テキスト44"
        Me.テキスト44.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト44.Text = "退    職    年    月    日"
        Me.テキスト44.Top = 2.405488!
        Me.テキスト44.Width = 1.221528!
        '
        '線15
        '
        Me.線15.Height = 0.0!
        Me.線15.Left = 0.2527796!
        Me.線15.LineWeight = 1.0!
        Me.線15.Name = "線15"
        Me.線15.Top = 1.215118!
        Me.線15.Width = 5.159422!
        Me.線15.X1 = 0.2527796!
        Me.線15.X2 = 5.412202!
        Me.線15.Y1 = 1.215118!
        Me.線15.Y2 = 1.215118!
        '
        'txt退職年度
        '
        Me.txt退職年度.CanGrow = False
        Me.txt退職年度.DataField = "退職年度"
        Me.txt退職年度.Height = 0.1614173!
        Me.txt退職年度.Left = 1.245134!
        Me.txt退職年度.Name = "txt退職年度"
        Me.txt退職年度.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt退職年度.Text = "退職年度"
        Me.txt退職年度.Top = 0.1683937!
        Me.txt退職年度.Width = 0.7440945!
        '
        '線51
        '
        Me.線51.Height = 0.933071!
        Me.線51.Left = 4.218452!
        Me.線51.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線51.LineWeight = 0.0!
        Me.線51.Name = "線51"
        Me.線51.Top = 1.455882!
        Me.線51.Width = 0.0!
        Me.線51.X1 = 4.218452!
        Me.線51.X2 = 4.218452!
        Me.線51.Y1 = 1.455882!
        Me.線51.Y2 = 2.388953!
        '
        'txt郵便番号
        '
        Me.txt郵便番号.CanGrow = False
        Me.txt郵便番号.DataField = "郵便番号"
        Me.txt郵便番号.Height = 0.1181102!
        Me.txt郵便番号.Left = 2.007898!
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt郵便番号.Text = "郵便番号"
        Me.txt郵便番号.Top = 0.5358032!
        Me.txt郵便番号.Width = 0.5866142!
        '
        'テキスト39
        '
        Me.テキスト39.Height = 0.1102362!
        Me.テキスト39.HyperLink = Nothing
        Me.テキスト39.Left = 0.3082914!
        Me.テキスト39.Name = "テキスト39"
        Me.テキスト39.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト39.Text = "適用分"
        Me.テキスト39.Top = 2.281079!
        Me.テキスト39.Width = 1.46063!
        '
        'テキスト37
        '
        Me.テキスト37.Height = 0.1102362!
        Me.テキスト37.HyperLink = Nothing
        Me.テキスト37.Left = 0.3082914!
        Me.テキスト37.Name = "テキスト37"
        Me.テキスト37.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト37.Text = "所得税法第２０１条第３項並びに地方税法"
        Me.テキスト37.Top = 2.092103!
        Me.テキスト37.Width = 1.493701!
        '
        '線22
        '
        Me.線22.Height = 1.173835!
        Me.線22.Left = 1.79623!
        Me.線22.LineWeight = 1.0!
        Me.線22.Name = "線22"
        Me.線22.Top = 1.215118!
        Me.線22.Width = 0.0!
        Me.線22.X1 = 1.79623!
        Me.線22.X2 = 1.79623!
        Me.線22.Y1 = 1.215118!
        Me.線22.Y2 = 2.388953!
        '
        'txt就職年月日
        '
        Me.txt就職年月日.CanGrow = False
        Me.txt就職年月日.DataField = "就職年月日"
        Me.txt就職年月日.Height = 0.1692913!
        Me.txt就職年月日.Left = 2.864197!
        Me.txt就職年月日.Name = "txt就職年月日"
        Me.txt就職年月日.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.txt就職年月日.Text = "就職年月日"
        Me.txt就職年月日.Top = 2.594858!
        Me.txt就職年月日.Width = 1.173228!
        '
        'テキスト49
        '
        Me.テキスト49.Height = 0.1194444!
        Me.テキスト49.HyperLink = Nothing
        Me.テキスト49.Left = 1.081!
        Me.テキスト49.Name = "テキスト49"
        Me.テキスト49.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト49.Text = "氏   名   又   は"
        Me.テキスト49.Top = 3.485441!
        Me.テキスト49.Width = 0.688!
        '
        'テキスト33
        '
        Me.テキスト33.Height = 0.1102362!
        Me.テキスト33.HyperLink = Nothing
        Me.テキスト33.Left = 0.3082914!
        Me.テキスト33.Name = "テキスト33"
        Me.テキスト33.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト33.Text = "第３２８条の６第１項第１号適用分"
        Me.テキスト33.Top = 1.664543!
        Me.テキスト33.Width = 1.46063!
        '
        'テキスト52
        '
        Me.テキスト52.Height = 0.1181102!
        Me.テキスト52.HyperLink = Nothing
        Me.テキスト52.Left = 3.619315!
        Me.テキスト52.Name = "テキスト52"
        Me.テキスト52.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト52.Text = "市  町  村  民  税"
        Me.テキスト52.Top = 1.335409!
        Me.テキスト52.Width = 0.8661417!
        '
        'txt支払者住所2
        '
        Me.txt支払者住所2.CanGrow = False
        Me.txt支払者住所2.DataField = "支払者住所2"
        Me.txt支払者住所2.Height = 0.1181102!
        Me.txt支払者住所2.Left = 2.590213!
        Me.txt支払者住所2.Name = "txt支払者住所2"
        Me.txt支払者住所2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt支払者住所2.Text = "支払者住所2"
        Me.txt支払者住所2.Top = 3.359063!
        Me.txt支払者住所2.Width = 2.570866!
        '
        'テキスト62
        '
        Me.テキスト62.Height = 0.1181102!
        Me.テキスト62.HyperLink = Nothing
        Me.テキスト62.Left = 2.67837!
        Me.テキスト62.Name = "テキスト62"
        Me.テキスト62.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト62.Text = "年"
        Me.テキスト62.Top = 2.548402!
        Me.テキスト62.Width = 0.1023622!
        '
        'テキスト48
        '
        Me.テキスト48.Height = 0.1194444!
        Me.テキスト48.HyperLink = Nothing
        Me.テキスト48.Left = 1.081!
        Me.テキスト48.Name = "テキスト48"
        Me.テキスト48.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト48.Text = "名               称"
        Me.テキスト48.Top = 3.59174!
        Me.テキスト48.Width = 0.684!
        '
        'テキスト53
        '
        Me.テキスト53.Height = 0.1181102!
        Me.テキスト53.HyperLink = Nothing
        Me.テキスト53.Left = 4.530339!
        Me.テキスト53.Name = "テキスト53"
        Me.テキスト53.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト53.Text = "道  府  県  民  税"
        Me.テキスト53.Top = 1.335409!
        Me.テキスト53.Width = 0.8818898!
        '
        '線38
        '
        Me.線38.Height = 0.0!
        Me.線38.Left = 0.887!
        Me.線38.LineWeight = 1.0!
        Me.線38.Name = "線38"
        Me.線38.Top = 0.9831731!
        Me.線38.Width = 4.525202!
        Me.線38.X1 = 0.887!
        Me.線38.X2 = 5.412202!
        Me.線38.Y1 = 0.9831731!
        Me.線38.Y2 = 0.9831731!
        '
        'txt支払者電話番号
        '
        Me.txt支払者電話番号.CanGrow = False
        Me.txt支払者電話番号.DataField = "支払者電話番号"
        Me.txt支払者電話番号.Height = 0.1181102!
        Me.txt支払者電話番号.Left = 4.594544!
        Me.txt支払者電話番号.Name = "txt支払者電話番号"
        Me.txt支払者電話番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt支払者電話番号.Text = "支払者電話番号"
        Me.txt支払者電話番号.Top = 3.578354!
        Me.txt支払者電話番号.Width = 0.8188976!
        '
        'txt住所1
        '
        Me.txt住所1.CanGrow = False
        Me.txt住所1.DataField = "住所1"
        Me.txt住所1.Height = 0.1181102!
        Me.txt住所1.Left = 2.59215!
        Me.txt住所1.Name = "txt住所1"
        Me.txt住所1.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt住所1.Text = "住所1"
        Me.txt住所1.Top = 0.5275356!
        Me.txt住所1.Width = 2.818898!
        '
        '線25
        '
        Me.線25.Height = 0.3937011!
        Me.線25.Left = 1.480952!
        Me.線25.LineWeight = 1.0!
        Me.線25.Name = "線25"
        Me.線25.Top = 2.388953!
        Me.線25.Width = 0.0!
        Me.線25.X1 = 1.480952!
        Me.線25.X2 = 1.480952!
        Me.線25.Y1 = 2.388953!
        Me.線25.Y2 = 2.782654!
        '
        'テキスト56
        '
        Me.テキスト56.Height = 0.1102362!
        Me.テキスト56.HyperLink = Nothing
        Me.テキスト56.Left = 3.858685!
        Me.テキスト56.Name = "テキスト56"
        Me.テキスト56.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト56.Text = "         千        円"
        Me.テキスト56.Top = 1.464937!
        Me.テキスト56.Width = 0.6574803!
        '
        'テキスト42
        '
        Me.テキスト42.Height = 0.1145833!
        Me.テキスト42.HyperLink = Nothing
        Me.テキスト42.Left = 1.51026!
        Me.テキスト42.Name = "テキスト42"
        Me.テキスト42.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト42.Text = "勤      続      年      数"
        Me.テキスト42.Top = 2.405488!
        Me.テキスト42.Width = 1.270833!
        '
        '線23
        '
        Me.線23.Height = 1.173229!
        Me.線23.Left = 3.614285!
        Me.線23.LineWeight = 1.0!
        Me.線23.Name = "線23"
        Me.線23.Top = 1.215724!
        Me.線23.Width = 0.0!
        Me.線23.X1 = 3.614285!
        Me.線23.X2 = 3.614285!
        Me.線23.Y1 = 1.215724!
        Me.線23.Y2 = 2.388953!
        '
        '線41
        '
        Me.線41.Height = 0.0!
        Me.線41.Left = 0.2527796!
        Me.線41.LineWeight = 1.0!
        Me.線41.Name = "線41"
        Me.線41.Top = 2.78248!
        Me.線41.Width = 5.159422!
        Me.線41.X1 = 0.2527796!
        Me.線41.X2 = 5.412202!
        Me.線41.Y1 = 2.78248!
        Me.線41.Y2 = 2.78248!
        '
        'テキスト36
        '
        Me.テキスト36.Height = 0.1102362!
        Me.テキスト36.HyperLink = Nothing
        Me.テキスト36.Left = 0.3082914!
        Me.テキスト36.Name = "テキスト36"
        Me.テキスト36.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト36.Text = "所得税法第２０１条第１項第２号並びに"
        Me.テキスト36.Top = 1.781079!
        Me.テキスト36.Width = 1.46063!
        '
        'テキスト55
        '
        Me.テキスト55.Height = 0.1102362!
        Me.テキスト55.HyperLink = Nothing
        Me.テキスト55.Left = 4.772465!
        Me.テキスト55.Name = "テキスト55"
        Me.テキスト55.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト55.Text = "         千        円"
        Me.テキスト55.Top = 1.465331!
        Me.テキスト55.Width = 0.6377953!
        '
        'txt源泉徴収税額
        '
        Me.txt源泉徴収税額.CanGrow = False
        Me.txt源泉徴収税額.DataField = "源泉徴収税額"
        Me.txt源泉徴収税額.Height = 0.1944444!
        Me.txt源泉徴収税額.Left = 2.726795!
        Me.txt源泉徴収税額.Name = "txt源泉徴収税額"
        Me.txt源泉徴収税額.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 14pt; text-align: right"
        Me.txt源泉徴収税額.Text = "源泉徴収税額"
        Me.txt源泉徴収税額.Top = 1.536197!
        Me.txt源泉徴収税額.Width = 0.8841319!
        '
        '線52
        '
        Me.線52.Height = 0.933071!
        Me.線52.Left = 4.803174!
        Me.線52.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線52.LineWeight = 0.0!
        Me.線52.Name = "線52"
        Me.線52.Top = 1.455882!
        Me.線52.Width = 0.0!
        Me.線52.X1 = 4.803174!
        Me.線52.X2 = 4.803174!
        Me.線52.Y1 = 1.455882!
        Me.線52.Y2 = 2.388953!
        '
        'txt退職年度2
        '
        Me.txt退職年度2.CanGrow = False
        Me.txt退職年度2.DataField = "退職年度"
        Me.txt退職年度2.Height = 0.1181102!
        Me.txt退職年度2.Left = 0.9094725!
        Me.txt退職年度2.Name = "txt退職年度2"
        Me.txt退職年度2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt退職年度2.Text = "退職年度"
        Me.txt退職年度2.Top = 0.7629685!
        Me.txt退職年度2.Width = 0.7385275!
        '
        'テキスト32
        '
        Me.テキスト32.Height = 0.1102362!
        Me.テキスト32.HyperLink = Nothing
        Me.テキスト32.Left = 0.3082914!
        Me.テキスト32.Name = "テキスト32"
        Me.テキスト32.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト32.Text = "地方税法第５０条の６第１項第１号及び"
        Me.テキスト32.Top = 1.569268!
        Me.テキスト32.Width = 1.46063!
        '
        '線50
        '
        Me.線50.Height = 0.933558!
        Me.線50.Left = 3.92123!
        Me.線50.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線50.LineWeight = 0.0!
        Me.線50.Name = "線50"
        Me.線50.Top = 1.455395!
        Me.線50.Width = 0.0!
        Me.線50.X1 = 3.92123!
        Me.線50.X2 = 3.92123!
        Me.線50.Y1 = 1.455395!
        Me.線50.Y2 = 2.388953!
        '
        'テキスト23
        '
        Me.テキスト23.Height = 0.2280001!
        Me.テキスト23.HyperLink = Nothing
        Me.テキスト23.Left = 0.9!
        Me.テキスト23.Name = "テキスト23"
        Me.テキスト23.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト23.Text = "住 所 又 は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "居         所"
        Me.テキスト23.Top = 0.526!
        Me.テキスト23.Width = 0.75!
        '
        'テキスト57
        '
        Me.テキスト57.Height = 0.1354167!
        Me.テキスト57.HyperLink = Nothing
        Me.テキスト57.Left = 1.79963!
        Me.テキスト57.Name = "テキスト57"
        Me.テキスト57.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト57.Text = "支   払   金   額"
        Me.テキスト57.Top = 1.270843!
        Me.テキスト57.Width = 0.9270833!
        '
        'txt住所2
        '
        Me.txt住所2.CanGrow = False
        Me.txt住所2.DataField = "住所2"
        Me.txt住所2.Height = 0.1181102!
        Me.txt住所2.Left = 2.594906!
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt住所2.Text = "住所2"
        Me.txt住所2.Top = 0.6220237!
        Me.txt住所2.Width = 2.818898!
        '
        'テキスト20
        '
        Me.テキスト20.Height = 0.1381944!
        Me.テキスト20.HyperLink = Nothing
        Me.テキスト20.Left = 0.388!
        Me.テキスト20.Name = "テキスト20"
        Me.テキスト20.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト20.Text = "受ける者"
        Me.テキスト20.Top = 0.77!
        Me.テキスト20.Width = 0.4390001!
        '
        'テキスト50
        '
        Me.テキスト50.Height = 0.1181102!
        Me.テキスト50.HyperLink = Nothing
        Me.テキスト50.Left = 1.895331!
        Me.テキスト50.Name = "テキスト50"
        Me.テキスト50.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト50.Text = "〒"
        Me.テキスト50.Top = 3.263787!
        Me.テキスト50.Width = 0.1141732!
        '
        '線37
        '
        Me.線37.Height = 0.0!
        Me.線37.Left = 0.887!
        Me.線37.LineWeight = 1.0!
        Me.線37.Name = "線37"
        Me.線37.Top = 0.7463675!
        Me.線37.Width = 4.525202!
        Me.線37.X1 = 0.887!
        Me.線37.X2 = 5.412202!
        Me.線37.Y1 = 0.7463675!
        Me.線37.Y2 = 0.7463675!
        '
        'テキスト34
        '
        Me.テキスト34.Height = 0.1102362!
        Me.テキスト34.HyperLink = Nothing
        Me.テキスト34.Left = 0.3082914!
        Me.テキスト34.Name = "テキスト34"
        Me.テキスト34.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト34.Text = "第３２８条の６第１項第２号適用分"
        Me.テキスト34.Top = 1.976748!
        Me.テキスト34.Width = 1.46063!
        '
        'txt支払者住所1
        '
        Me.txt支払者住所1.CanGrow = False
        Me.txt支払者住所1.DataField = "支払者住所1"
        Me.txt支払者住所1.Height = 0.1181102!
        Me.txt支払者住所1.Left = 2.590213!
        Me.txt支払者住所1.Name = "txt支払者住所1"
        Me.txt支払者住所1.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt支払者住所1.Text = "支払者住所1"
        Me.txt支払者住所1.Top = 3.261031!
        Me.txt支払者住所1.Width = 2.566929!
        '
        'lbl整理欄
        '
        Me.lbl整理欄.Height = 0.1381944!
        Me.lbl整理欄.HyperLink = Nothing
        Me.lbl整理欄.Left = 0.275!
        Me.lbl整理欄.Name = "lbl整理欄"
        Me.lbl整理欄.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.lbl整理欄.Text = "整　　　理　　　欄"
        Me.lbl整理欄.Top = 3.81!
        Me.lbl整理欄.Width = 0.8584443!
        '
        '線45
        '
        Me.線45.Height = 0.3937011!
        Me.線45.Left = 4.090674!
        Me.線45.LineWeight = 1.0!
        Me.線45.Name = "線45"
        Me.線45.Top = 2.388953!
        Me.線45.Width = 0.0!
        Me.線45.X1 = 4.090674!
        Me.線45.X2 = 4.090674!
        Me.線45.Y1 = 2.388953!
        Me.線45.Y2 = 2.782654!
        '
        'Line整理欄01
        '
        Me.Line整理欄01.Height = 0.2327549!
        Me.Line整理欄01.Left = 1.142828!
        Me.Line整理欄01.LineWeight = 1.0!
        Me.Line整理欄01.Name = "Line整理欄01"
        Me.Line整理欄01.Top = 3.751732!
        Me.Line整理欄01.Width = 0.0!
        Me.Line整理欄01.X1 = 1.142828!
        Me.Line整理欄01.X2 = 1.142828!
        Me.Line整理欄01.Y1 = 3.751732!
        Me.Line整理欄01.Y2 = 3.984487!
        '
        '線49
        '
        Me.線49.Height = 0.933071!
        Me.線49.Left = 3.333035!
        Me.線49.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線49.LineWeight = 0.0!
        Me.線49.Name = "線49"
        Me.線49.Top = 1.455882!
        Me.線49.Width = 0.0!
        Me.線49.X1 = 3.333035!
        Me.線49.X2 = 3.333035!
        Me.線49.Y1 = 1.455882!
        Me.線49.Y2 = 2.388953!
        '
        'テキスト40
        '
        Me.テキスト40.Height = 0.1381944!
        Me.テキスト40.HyperLink = Nothing
        Me.テキスト40.Left = 0.275!
        Me.テキスト40.Name = "テキスト40"
        Me.テキスト40.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト40.Text = "支    払    者"
        Me.テキスト40.Top = 3.304!
        Me.テキスト40.Width = 0.6743056!
        '
        '線26
        '
        Me.線26.Height = 0.702204!
        Me.線26.Left = 0.985!
        Me.線26.LineWeight = 1.0!
        Me.線26.Name = "線26"
        Me.線26.Top = 3.023!
        Me.線26.Width = 0.0!
        Me.線26.X1 = 0.985!
        Me.線26.X2 = 0.985!
        Me.線26.Y1 = 3.023!
        Me.線26.Y2 = 3.725204!
        '
        'テキスト45
        '
        Me.テキスト45.Height = 0.1181102!
        Me.テキスト45.HyperLink = Nothing
        Me.テキスト45.Left = 0.2649843!
        Me.テキスト45.Name = "テキスト45"
        Me.テキスト45.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト45.Text = "（摘要）"
        Me.テキスト45.Top = 2.798402!
        Me.テキスト45.Width = 0.503937!
        '
        'txt支払者
        '
        Me.txt支払者.CanGrow = False
        Me.txt支払者.DataField = "支払者"
        Me.txt支払者.Height = 0.1181102!
        Me.txt支払者.Left = 1.894544!
        Me.txt支払者.Name = "txt支払者"
        Me.txt支払者.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.txt支払者.Text = "支払者"
        Me.txt支払者.Top = 3.534653!
        Me.txt支払者.Width = 2.30315!
        '
        'テキスト30
        '
        Me.テキスト30.Height = 0.1181102!
        Me.テキスト30.HyperLink = Nothing
        Me.テキスト30.Left = 1.898449!
        Me.テキスト30.Name = "テキスト30"
        Me.テキスト30.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト30.Text = "同 上"
        Me.テキスト30.Top = 0.8019449!
        Me.テキスト30.Width = 0.6732284!
        '
        '線18
        '
        Me.線18.Height = 0.0!
        Me.線18.Left = 0.2527796!
        Me.線18.LineWeight = 1.0!
        Me.線18.Name = "線18"
        Me.線18.Top = 2.079701!
        Me.線18.Width = 5.159422!
        Me.線18.X1 = 0.2527796!
        Me.線18.X2 = 5.412202!
        Me.線18.Y1 = 2.079701!
        Me.線18.Y2 = 2.079701!
        '
        '線27
        '
        Me.線27.Height = 0.934252!
        Me.線27.Left = 2.103869!
        Me.線27.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線27.LineWeight = 0.0!
        Me.線27.Name = "線27"
        Me.線27.Top = 1.454701!
        Me.線27.Width = 0.0!
        Me.線27.X1 = 2.103869!
        Me.線27.X2 = 2.103869!
        Me.線27.Y1 = 1.454701!
        Me.線27.Y2 = 2.388953!
        '
        'テキスト25
        '
        Me.テキスト25.Height = 0.1181102!
        Me.テキスト25.HyperLink = Nothing
        Me.テキスト25.Left = 1.874827!
        Me.テキスト25.Name = "テキスト25"
        Me.テキスト25.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト25.Text = "〒"
        Me.テキスト25.Top = 0.5330473!
        Me.テキスト25.Width = 0.1141732!
        '
        'txt退職年月日
        '
        Me.txt退職年月日.CanGrow = False
        Me.txt退職年月日.DataField = "退職年月日"
        Me.txt退職年月日.Height = 0.1692913!
        Me.txt退職年月日.Left = 4.169709!
        Me.txt退職年月日.Name = "txt退職年月日"
        Me.txt退職年月日.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.txt退職年月日.Text = "退職年月日"
        Me.txt退職年月日.Top = 2.594858!
        Me.txt退職年月日.Width = 1.153543!
        '
        'テキスト46
        '
        Me.テキスト46.Height = 0.1194444!
        Me.テキスト46.HyperLink = Nothing
        Me.テキスト46.Left = 1.081!
        Me.テキスト46.Name = "テキスト46"
        Me.テキスト46.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト46.Text = "又 は 所 在 地"
        Me.テキスト46.Top = 3.355!
        Me.テキスト46.Width = 0.663!
        '
        'テキスト51
        '
        Me.テキスト51.Height = 0.1181102!
        Me.テキスト51.HyperLink = Nothing
        Me.テキスト51.Left = 3.714197!
        Me.テキスト51.Name = "テキスト51"
        Me.テキスト51.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト51.Text = "特    別    徴    収    税    額"
        Me.テキスト51.Top = 1.214937!
        Me.テキスト51.Width = 1.69685!
        '
        '線28
        '
        Me.線28.Height = 0.0!
        Me.線28.Left = 3.614984!
        Me.線28.LineWeight = 1.0!
        Me.線28.Name = "線28"
        Me.線28.Top = 1.329504!
        Me.線28.Width = 1.797219!
        Me.線28.X1 = 3.614984!
        Me.線28.X2 = 5.412203!
        Me.線28.Y1 = 1.329504!
        Me.線28.Y2 = 1.329504!
        '
        'テキスト38
        '
        Me.テキスト38.Height = 0.1102362!
        Me.テキスト38.HyperLink = Nothing
        Me.テキスト38.Left = 0.3082914!
        Me.テキスト38.Name = "テキスト38"
        Me.テキスト38.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left"
        Me.テキスト38.Text = "第５０条の６第２項及び第３２８条の６第２項"
        Me.テキスト38.Top = 2.185803!
        Me.テキスト38.Width = 1.493701!
        '
        '線47
        '
        Me.線47.Height = 0.933071!
        Me.線47.Left = 2.410813!
        Me.線47.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.線47.LineWeight = 0.0!
        Me.線47.Name = "線47"
        Me.線47.Top = 1.455882!
        Me.線47.Width = 0.0!
        Me.線47.X1 = 2.410813!
        Me.線47.X2 = 2.410813!
        Me.線47.Y1 = 1.455882!
        Me.線47.Y2 = 2.388953!
        '
        'テキスト19
        '
        Me.テキスト19.Height = 0.1381944!
        Me.テキスト19.HyperLink = Nothing
        Me.テキスト19.Left = 0.388!
        Me.テキスト19.Name = "テキスト19"
        Me.テキスト19.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト19.Text = "支 払 を"
        Me.テキスト19.Top = 0.632!
        Me.テキスト19.Width = 0.4350001!
        '
        'テキスト18
        '
        Me.テキスト18.Height = 0.1614173!
        Me.テキスト18.HyperLink = Nothing
        Me.テキスト18.Left = 1.966!
        Me.テキスト18.Name = "テキスト18"
        Me.テキスト18.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.テキスト18.Text = "分  退職所得の源泉徴収票・特別徴収票"
        Me.テキスト18.Top = 0.168!
        Me.テキスト18.Width = 2.413386!
        '
        '線16
        '
        Me.線16.Height = 0.0!
        Me.線16.Left = 0.9847011!
        Me.線16.LineWeight = 1.0!
        Me.線16.Name = "線16"
        Me.線16.Top = 3.474893!
        Me.線16.Width = 4.427139!
        Me.線16.X1 = 0.9847011!
        Me.線16.X2 = 5.41184!
        Me.線16.Y1 = 3.474893!
        Me.線16.Y2 = 3.474893!
        '
        '線20
        '
        Me.線20.Height = 0.865118!
        Me.線20.Left = 0.8899784!
        Me.線20.LineWeight = 1.0!
        Me.線20.Name = "線20"
        Me.線20.Top = 0.35!
        Me.線20.Width = 0.0!
        Me.線20.X1 = 0.8899784!
        Me.線20.X2 = 0.8899784!
        Me.線20.Y1 = 0.35!
        Me.線20.Y2 = 1.215118!
        '
        '線46
        '
        Me.線46.Height = 0.4719996!
        Me.線46.Left = 1.802!
        Me.線46.LineWeight = 1.0!
        Me.線46.Name = "線46"
        Me.線46.Top = 3.253!
        Me.線46.Width = 0.0!
        Me.線46.X1 = 1.802!
        Me.線46.X2 = 1.802!
        Me.線46.Y1 = 3.253!
        Me.線46.Y2 = 3.725!
        '
        'テキスト61
        '
        Me.テキスト61.Height = 0.1181102!
        Me.テキスト61.HyperLink = Nothing
        Me.テキスト61.Left = 1.264984!
        Me.テキスト61.Name = "テキスト61"
        Me.テキスト61.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト61.Text = "万円"
        Me.テキスト61.Top = 2.548402!
        Me.テキスト61.Width = 0.2440945!
        '
        'テキスト43
        '
        Me.テキスト43.Height = 0.1145833!
        Me.テキスト43.HyperLink = Nothing
        Me.テキスト43.Left = 2.856717!
        Me.テキスト43.Name = "テキスト43"
        Me.テキスト43.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト43.Text = "就    職    年    月    日"
        Me.テキスト43.Top = 2.405488!
        Me.テキスト43.Width = 1.184722!
        '
        'テキスト26
        '
        Me.テキスト26.Height = 0.1181102!
        Me.テキスト26.HyperLink = Nothing
        Me.テキスト26.Left = 4.219347!
        Me.テキスト26.Name = "テキスト26"
        Me.テキスト26.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.テキスト26.Text = "（電話）"
        Me.テキスト26.Top = 3.585834!
        Me.テキスト26.Width = 0.3425197!
        '
        'テキスト31
        '
        Me.テキスト31.Height = 0.1381944!
        Me.テキスト31.HyperLink = Nothing
        Me.テキスト31.Left = 0.2185276!
        Me.テキスト31.Name = "テキスト31"
        Me.テキスト31.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.テキスト31.Text = "区                         分"
        Me.テキスト31.Top = 1.271236!
        Me.テキスト31.Width = 1.546528!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.8870003!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.5089999!
        Me.Line1.Width = 4.525!
        Me.Line1.X1 = 0.8870003!
        Me.Line1.X2 = 5.412!
        Me.Line1.Y1 = 0.5089999!
        Me.Line1.Y2 = 0.5089999!
        '
        'lbl個人番号
        '
        Me.lbl個人番号.Height = 0.1381944!
        Me.lbl個人番号.HyperLink = Nothing
        Me.lbl個人番号.Left = 0.909!
        Me.lbl個人番号.Name = "lbl個人番号"
        Me.lbl個人番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: center"
        Me.lbl個人番号.Text = "個 人 番 号"
        Me.lbl個人番号.Top = 0.377!
        Me.lbl個人番号.Width = 0.75!
        '
        'Line個人番号12
        '
        Me.Line個人番号12.Height = 0.1589999!
        Me.Line個人番号12.Left = 3.635!
        Me.Line個人番号12.LineWeight = 1.0!
        Me.Line個人番号12.Name = "Line個人番号12"
        Me.Line個人番号12.Top = 0.35!
        Me.Line個人番号12.Width = 0.0!
        Me.Line個人番号12.X1 = 3.635!
        Me.Line個人番号12.X2 = 3.635!
        Me.Line個人番号12.Y1 = 0.35!
        Me.Line個人番号12.Y2 = 0.5089999!
        '
        'Line個人番号斜線小
        '
        Me.Line個人番号斜線小.Height = 0.1589999!
        Me.Line個人番号斜線小.Left = 3.635!
        Me.Line個人番号斜線小.LineWeight = 1.0!
        Me.Line個人番号斜線小.Name = "Line個人番号斜線小"
        Me.Line個人番号斜線小.Top = 0.35!
        Me.Line個人番号斜線小.Width = 1.777!
        Me.Line個人番号斜線小.X1 = 5.412!
        Me.Line個人番号斜線小.X2 = 3.635!
        Me.Line個人番号斜線小.Y1 = 0.35!
        Me.Line個人番号斜線小.Y2 = 0.5089999!
        '
        'Line個人番号01
        '
        Me.Line個人番号01.Height = 0.1589999!
        Me.Line個人番号01.Left = 1.847!
        Me.Line個人番号01.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号01.LineWeight = 1.0!
        Me.Line個人番号01.Name = "Line個人番号01"
        Me.Line個人番号01.Top = 0.35!
        Me.Line個人番号01.Width = 0.0!
        Me.Line個人番号01.X1 = 1.847!
        Me.Line個人番号01.X2 = 1.847!
        Me.Line個人番号01.Y1 = 0.35!
        Me.Line個人番号01.Y2 = 0.5089999!
        '
        'Line個人番号02
        '
        Me.Line個人番号02.Height = 0.1589999!
        Me.Line個人番号02.Left = 2.01!
        Me.Line個人番号02.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号02.LineWeight = 1.0!
        Me.Line個人番号02.Name = "Line個人番号02"
        Me.Line個人番号02.Top = 0.35!
        Me.Line個人番号02.Width = 0.0!
        Me.Line個人番号02.X1 = 2.01!
        Me.Line個人番号02.X2 = 2.01!
        Me.Line個人番号02.Y1 = 0.35!
        Me.Line個人番号02.Y2 = 0.5089999!
        '
        'Line個人番号03
        '
        Me.Line個人番号03.Height = 0.1589999!
        Me.Line個人番号03.Left = 2.173!
        Me.Line個人番号03.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号03.LineWeight = 1.0!
        Me.Line個人番号03.Name = "Line個人番号03"
        Me.Line個人番号03.Top = 0.35!
        Me.Line個人番号03.Width = 0.0!
        Me.Line個人番号03.X1 = 2.173!
        Me.Line個人番号03.X2 = 2.173!
        Me.Line個人番号03.Y1 = 0.35!
        Me.Line個人番号03.Y2 = 0.5089999!
        '
        'Line個人番号07
        '
        Me.Line個人番号07.Height = 0.1589999!
        Me.Line個人番号07.Left = 2.825!
        Me.Line個人番号07.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号07.LineWeight = 1.0!
        Me.Line個人番号07.Name = "Line個人番号07"
        Me.Line個人番号07.Top = 0.35!
        Me.Line個人番号07.Width = 0.0!
        Me.Line個人番号07.X1 = 2.825!
        Me.Line個人番号07.X2 = 2.825!
        Me.Line個人番号07.Y1 = 0.35!
        Me.Line個人番号07.Y2 = 0.5089999!
        '
        'Line個人番号04
        '
        Me.Line個人番号04.Height = 0.1589999!
        Me.Line個人番号04.Left = 2.336!
        Me.Line個人番号04.LineWeight = 1.0!
        Me.Line個人番号04.Name = "Line個人番号04"
        Me.Line個人番号04.Top = 0.35!
        Me.Line個人番号04.Width = 0.0!
        Me.Line個人番号04.X1 = 2.336!
        Me.Line個人番号04.X2 = 2.336!
        Me.Line個人番号04.Y1 = 0.35!
        Me.Line個人番号04.Y2 = 0.5089999!
        '
        'Line個人番号05
        '
        Me.Line個人番号05.Height = 0.1589999!
        Me.Line個人番号05.Left = 2.499!
        Me.Line個人番号05.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号05.LineWeight = 1.0!
        Me.Line個人番号05.Name = "Line個人番号05"
        Me.Line個人番号05.Top = 0.35!
        Me.Line個人番号05.Width = 0.0!
        Me.Line個人番号05.X1 = 2.499!
        Me.Line個人番号05.X2 = 2.499!
        Me.Line個人番号05.Y1 = 0.35!
        Me.Line個人番号05.Y2 = 0.5089999!
        '
        'Line個人番号06
        '
        Me.Line個人番号06.Height = 0.1589999!
        Me.Line個人番号06.Left = 2.662!
        Me.Line個人番号06.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号06.LineWeight = 1.0!
        Me.Line個人番号06.Name = "Line個人番号06"
        Me.Line個人番号06.Top = 0.35!
        Me.Line個人番号06.Width = 0.0!
        Me.Line個人番号06.X1 = 2.662!
        Me.Line個人番号06.X2 = 2.662!
        Me.Line個人番号06.Y1 = 0.35!
        Me.Line個人番号06.Y2 = 0.5089999!
        '
        'Line個人番号08
        '
        Me.Line個人番号08.Height = 0.1589999!
        Me.Line個人番号08.Left = 2.988!
        Me.Line個人番号08.LineWeight = 1.0!
        Me.Line個人番号08.Name = "Line個人番号08"
        Me.Line個人番号08.Top = 0.35!
        Me.Line個人番号08.Width = 0.0!
        Me.Line個人番号08.X1 = 2.988!
        Me.Line個人番号08.X2 = 2.988!
        Me.Line個人番号08.Y1 = 0.35!
        Me.Line個人番号08.Y2 = 0.5089999!
        '
        'Line個人番号09
        '
        Me.Line個人番号09.Height = 0.1589999!
        Me.Line個人番号09.Left = 3.151!
        Me.Line個人番号09.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号09.LineWeight = 1.0!
        Me.Line個人番号09.Name = "Line個人番号09"
        Me.Line個人番号09.Top = 0.35!
        Me.Line個人番号09.Width = 0.0!
        Me.Line個人番号09.X1 = 3.151!
        Me.Line個人番号09.X2 = 3.151!
        Me.Line個人番号09.Y1 = 0.35!
        Me.Line個人番号09.Y2 = 0.5089999!
        '
        'Line個人番号10
        '
        Me.Line個人番号10.Height = 0.1589999!
        Me.Line個人番号10.Left = 3.314!
        Me.Line個人番号10.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号10.LineWeight = 1.0!
        Me.Line個人番号10.Name = "Line個人番号10"
        Me.Line個人番号10.Top = 0.35!
        Me.Line個人番号10.Width = 0.0!
        Me.Line個人番号10.X1 = 3.314!
        Me.Line個人番号10.X2 = 3.314!
        Me.Line個人番号10.Y1 = 0.35!
        Me.Line個人番号10.Y2 = 0.5089999!
        '
        'Line個人番号11
        '
        Me.Line個人番号11.Height = 0.1589999!
        Me.Line個人番号11.Left = 3.477!
        Me.Line個人番号11.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line個人番号11.LineWeight = 1.0!
        Me.Line個人番号11.Name = "Line個人番号11"
        Me.Line個人番号11.Top = 0.35!
        Me.Line個人番号11.Width = 0.0!
        Me.Line個人番号11.X1 = 3.477!
        Me.Line個人番号11.X2 = 3.477!
        Me.Line個人番号11.Y1 = 0.35!
        Me.Line個人番号11.Y2 = 0.5089999!
        '
        'Line15
        '
        Me.Line15.Height = 0.0!
        Me.Line15.Left = 0.985!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 3.253!
        Me.Line15.Width = 4.427!
        Me.Line15.X1 = 0.985!
        Me.Line15.X2 = 5.412!
        Me.Line15.Y1 = 3.253!
        Me.Line15.Y2 = 3.253!
        '
        'lbl法人番号02
        '
        Me.lbl法人番号02.Height = 0.1194444!
        Me.lbl法人番号02.HyperLink = Nothing
        Me.lbl法人番号02.Left = 1.081!
        Me.lbl法人番号02.Name = "lbl法人番号02"
        Me.lbl法人番号02.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.lbl法人番号02.Text = "又は法人番号"
        Me.lbl法人番号02.Top = 3.134!
        Me.lbl法人番号02.Width = 0.663!
        '
        'lbl法人番号01
        '
        Me.lbl法人番号01.Height = 0.1194444!
        Me.lbl法人番号01.HyperLink = Nothing
        Me.lbl法人番号01.Left = 1.081!
        Me.lbl法人番号01.Name = "lbl法人番号01"
        Me.lbl法人番号01.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.lbl法人番号01.Text = "個　人　番　号"
        Me.lbl法人番号01.Top = 3.025!
        Me.lbl法人番号01.Width = 0.663!
        '
        'Line法人番号12
        '
        Me.Line法人番号12.Height = 0.2309999!
        Me.Line法人番号12.Left = 3.762!
        Me.Line法人番号12.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号12.LineWeight = 1.0!
        Me.Line法人番号12.Name = "Line法人番号12"
        Me.Line法人番号12.Top = 3.022!
        Me.Line法人番号12.Width = 0.0!
        Me.Line法人番号12.X1 = 3.762!
        Me.Line法人番号12.X2 = 3.762!
        Me.Line法人番号12.Y1 = 3.022!
        Me.Line法人番号12.Y2 = 3.253!
        '
        'Line法人番号03
        '
        Me.Line法人番号03.Height = 0.2309999!
        Me.Line法人番号03.Left = 2.295!
        Me.Line法人番号03.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号03.LineWeight = 1.0!
        Me.Line法人番号03.Name = "Line法人番号03"
        Me.Line法人番号03.Top = 3.022!
        Me.Line法人番号03.Width = 0.0!
        Me.Line法人番号03.X1 = 2.295!
        Me.Line法人番号03.X2 = 2.295!
        Me.Line法人番号03.Y1 = 3.022!
        Me.Line法人番号03.Y2 = 3.253!
        '
        'Line法人番号04
        '
        Me.Line法人番号04.Height = 0.2309999!
        Me.Line法人番号04.Left = 2.458!
        Me.Line法人番号04.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号04.LineWeight = 1.0!
        Me.Line法人番号04.Name = "Line法人番号04"
        Me.Line法人番号04.Top = 3.022!
        Me.Line法人番号04.Width = 0.0!
        Me.Line法人番号04.X1 = 2.458!
        Me.Line法人番号04.X2 = 2.458!
        Me.Line法人番号04.Y1 = 3.022!
        Me.Line法人番号04.Y2 = 3.253!
        '
        'Line法人番号05
        '
        Me.Line法人番号05.Height = 0.2309999!
        Me.Line法人番号05.Left = 2.621!
        Me.Line法人番号05.LineWeight = 1.0!
        Me.Line法人番号05.Name = "Line法人番号05"
        Me.Line法人番号05.Top = 3.022!
        Me.Line法人番号05.Width = 0.0!
        Me.Line法人番号05.X1 = 2.621!
        Me.Line法人番号05.X2 = 2.621!
        Me.Line法人番号05.Y1 = 3.022!
        Me.Line法人番号05.Y2 = 3.253!
        '
        'Line法人番号06
        '
        Me.Line法人番号06.Height = 0.2309999!
        Me.Line法人番号06.Left = 2.784!
        Me.Line法人番号06.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号06.LineWeight = 1.0!
        Me.Line法人番号06.Name = "Line法人番号06"
        Me.Line法人番号06.Top = 3.022!
        Me.Line法人番号06.Width = 0.0!
        Me.Line法人番号06.X1 = 2.784!
        Me.Line法人番号06.X2 = 2.784!
        Me.Line法人番号06.Y1 = 3.022!
        Me.Line法人番号06.Y2 = 3.253!
        '
        'Line法人番号07
        '
        Me.Line法人番号07.Height = 0.2309999!
        Me.Line法人番号07.Left = 2.947!
        Me.Line法人番号07.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号07.LineWeight = 1.0!
        Me.Line法人番号07.Name = "Line法人番号07"
        Me.Line法人番号07.Top = 3.022!
        Me.Line法人番号07.Width = 0.0!
        Me.Line法人番号07.X1 = 2.947!
        Me.Line法人番号07.X2 = 2.947!
        Me.Line法人番号07.Y1 = 3.022!
        Me.Line法人番号07.Y2 = 3.253!
        '
        'Line法人番号08
        '
        Me.Line法人番号08.Height = 0.2309999!
        Me.Line法人番号08.Left = 3.11!
        Me.Line法人番号08.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号08.LineWeight = 1.0!
        Me.Line法人番号08.Name = "Line法人番号08"
        Me.Line法人番号08.Top = 3.022!
        Me.Line法人番号08.Width = 0.0!
        Me.Line法人番号08.X1 = 3.11!
        Me.Line法人番号08.X2 = 3.11!
        Me.Line法人番号08.Y1 = 3.022!
        Me.Line法人番号08.Y2 = 3.253!
        '
        'Line法人番号09
        '
        Me.Line法人番号09.Height = 0.2309999!
        Me.Line法人番号09.Left = 3.273!
        Me.Line法人番号09.LineWeight = 1.0!
        Me.Line法人番号09.Name = "Line法人番号09"
        Me.Line法人番号09.Top = 3.022!
        Me.Line法人番号09.Width = 0.0!
        Me.Line法人番号09.X1 = 3.273!
        Me.Line法人番号09.X2 = 3.273!
        Me.Line法人番号09.Y1 = 3.022!
        Me.Line法人番号09.Y2 = 3.253!
        '
        'Line法人番号10
        '
        Me.Line法人番号10.Height = 0.2309999!
        Me.Line法人番号10.Left = 3.436!
        Me.Line法人番号10.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号10.LineWeight = 1.0!
        Me.Line法人番号10.Name = "Line法人番号10"
        Me.Line法人番号10.Top = 3.022!
        Me.Line法人番号10.Width = 0.0!
        Me.Line法人番号10.X1 = 3.436!
        Me.Line法人番号10.X2 = 3.436!
        Me.Line法人番号10.Y1 = 3.022!
        Me.Line法人番号10.Y2 = 3.253!
        '
        'Line法人番号11
        '
        Me.Line法人番号11.Height = 0.2309999!
        Me.Line法人番号11.Left = 3.599!
        Me.Line法人番号11.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号11.LineWeight = 1.0!
        Me.Line法人番号11.Name = "Line法人番号11"
        Me.Line法人番号11.Top = 3.022!
        Me.Line法人番号11.Width = 0.0!
        Me.Line法人番号11.X1 = 3.599!
        Me.Line法人番号11.X2 = 3.599!
        Me.Line法人番号11.Y1 = 3.022!
        Me.Line法人番号11.Y2 = 3.253!
        '
        'Line法人番号02
        '
        Me.Line法人番号02.Height = 0.2309999!
        Me.Line法人番号02.Left = 2.132!
        Me.Line法人番号02.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line法人番号02.LineWeight = 1.0!
        Me.Line法人番号02.Name = "Line法人番号02"
        Me.Line法人番号02.Top = 3.022!
        Me.Line法人番号02.Width = 0.0!
        Me.Line法人番号02.X1 = 2.132!
        Me.Line法人番号02.X2 = 2.132!
        Me.Line法人番号02.Y1 = 3.022!
        Me.Line法人番号02.Y2 = 3.253!
        '
        'Line法人番号13
        '
        Me.Line法人番号13.Height = 0.2309999!
        Me.Line法人番号13.Left = 3.925!
        Me.Line法人番号13.LineWeight = 1.0!
        Me.Line法人番号13.Name = "Line法人番号13"
        Me.Line法人番号13.Top = 3.022!
        Me.Line法人番号13.Width = 0.0!
        Me.Line法人番号13.X1 = 3.925!
        Me.Line法人番号13.X2 = 3.925!
        Me.Line法人番号13.Y1 = 3.022!
        Me.Line法人番号13.Y2 = 3.253!
        '
        'Line法人番号01
        '
        Me.Line法人番号01.Height = 0.2309999!
        Me.Line法人番号01.Left = 1.969!
        Me.Line法人番号01.LineWeight = 1.0!
        Me.Line法人番号01.Name = "Line法人番号01"
        Me.Line法人番号01.Top = 3.022!
        Me.Line法人番号01.Width = 0.0!
        Me.Line法人番号01.X1 = 1.969!
        Me.Line法人番号01.X2 = 1.969!
        Me.Line法人番号01.Y1 = 3.022!
        Me.Line法人番号01.Y2 = 3.253!
        '
        'lbl法人番号注意書
        '
        Me.lbl法人番号注意書.Height = 0.1194444!
        Me.lbl法人番号注意書.HyperLink = Nothing
        Me.lbl法人番号注意書.Left = 3.963001!
        Me.lbl法人番号注意書.Name = "lbl法人番号注意書"
        Me.lbl法人番号注意書.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.lbl法人番号注意書.Text = "（右詰で記載してください。）"
        Me.lbl法人番号注意書.Top = 3.077!
        Me.lbl法人番号注意書.Width = 1.417!
        '
        'lbl整理欄1
        '
        Me.lbl整理欄1.Height = 0.1381944!
        Me.lbl整理欄1.HyperLink = Nothing
        Me.lbl整理欄1.Left = 1.184!
        Me.lbl整理欄1.Name = "lbl整理欄1"
        Me.lbl整理欄1.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.lbl整理欄1.Text = "①"
        Me.lbl整理欄1.Top = 3.81!
        Me.lbl整理欄1.Width = 0.149!
        '
        'lbl整理欄2
        '
        Me.lbl整理欄2.Height = 0.1381944!
        Me.lbl整理欄2.HyperLink = Nothing
        Me.lbl整理欄2.Left = 2.835!
        Me.lbl整理欄2.Name = "lbl整理欄2"
        Me.lbl整理欄2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: left"
        Me.lbl整理欄2.Text = "②"
        Me.lbl整理欄2.Top = 3.81!
        Me.lbl整理欄2.Width = 0.1490001!
        '
        'txt提出用
        '
        Me.txt提出用.Height = 0.539!
        Me.txt提出用.HyperLink = Nothing
        Me.txt提出用.Left = 0.115!
        Me.txt提出用.Name = "txt提出用"
        Me.txt提出用.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left; ddo-font" &
    "-vertical: true"
        Me.txt提出用.Text = "税務署提出用"
        Me.txt提出用.Top = 3.196!
        Me.txt提出用.Width = 0.1270001!
        '
        'Label8
        '
        Me.Label8.Height = 0.05800009!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.115!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left; ddo-font" &
    "-vertical: true"
        Me.Label8.Text = "("
        Me.Label8.Top = 3.168!
        Me.Label8.Width = 0.1270001!
        '
        'Label4
        '
        Me.Label4.Height = 0.05800009!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.115!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 6pt; text-align: left; ddo-font-" &
    "vertical: true"
        Me.Label4.Text = ")"
        Me.Label4.Top = 3.724!
        Me.Label4.Width = 0.1270001!
        '
        'Line個人番号斜線大
        '
        Me.Line個人番号斜線大.Height = 0.159!
        Me.Line個人番号斜線大.Left = 0.887!
        Me.Line個人番号斜線大.LineWeight = 1.0!
        Me.Line個人番号斜線大.Name = "Line個人番号斜線大"
        Me.Line個人番号斜線大.Top = 0.35!
        Me.Line個人番号斜線大.Width = 4.523!
        Me.Line個人番号斜線大.X1 = 5.41!
        Me.Line個人番号斜線大.X2 = 0.887!
        Me.Line個人番号斜線大.Y1 = 0.35!
        Me.Line個人番号斜線大.Y2 = 0.509!
        '
        'Line法人番号斜線大
        '
        Me.Line法人番号斜線大.Height = 0.2280002!
        Me.Line法人番号斜線大.Left = 0.9850001!
        Me.Line法人番号斜線大.LineWeight = 1.0!
        Me.Line法人番号斜線大.Name = "Line法人番号斜線大"
        Me.Line法人番号斜線大.Top = 3.025!
        Me.Line法人番号斜線大.Width = 4.433!
        Me.Line法人番号斜線大.X1 = 5.418!
        Me.Line法人番号斜線大.X2 = 0.9850001!
        Me.Line法人番号斜線大.Y1 = 3.025!
        Me.Line法人番号斜線大.Y2 = 3.253!
        '
        'txt源泉徴収Ver
        '
        Me.txt源泉徴収Ver.Height = 0.1181102!
        Me.txt源泉徴収Ver.HyperLink = Nothing
        Me.txt源泉徴収Ver.Left = 4.454!
        Me.txt源泉徴収Ver.Name = "txt源泉徴収Ver"
        Me.txt源泉徴収Ver.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 7pt; text-align: right"
        Me.txt源泉徴収Ver.Text = "316"
        Me.txt源泉徴収Ver.Top = 3.866!
        Me.txt源泉徴収Ver.Width = 0.9560003!
        '
        'Line個人番号00
        '
        Me.Line個人番号00.Height = 0.159!
        Me.Line個人番号00.Left = 1.684!
        Me.Line個人番号00.LineWeight = 1.0!
        Me.Line個人番号00.Name = "Line個人番号00"
        Me.Line個人番号00.Top = 0.35!
        Me.Line個人番号00.Width = 1.192093E-07!
        Me.Line個人番号00.X1 = 1.684!
        Me.Line個人番号00.X2 = 1.684!
        Me.Line個人番号00.Y1 = 0.35!
        Me.Line個人番号00.Y2 = 0.509!
        '
        'Line法人番号00
        '
        Me.Line法人番号00.Height = 0.2309999!
        Me.Line法人番号00.Left = 1.802!
        Me.Line法人番号00.LineWeight = 1.0!
        Me.Line法人番号00.Name = "Line法人番号00"
        Me.Line法人番号00.Top = 3.022!
        Me.Line法人番号00.Width = 0.0!
        Me.Line法人番号00.X1 = 1.802!
        Me.Line法人番号00.X2 = 1.802!
        Me.Line法人番号00.Y1 = 3.022!
        Me.Line法人番号00.Y2 = 3.253!
        '
        'R_源泉徴収票
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1181102!
        Me.PageSettings.Margins.Left = 0.09842519!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 11.56299!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10" &
            "pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.テキスト21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払金額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤続年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職所得控除額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt就職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者電話番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt源泉徴収税額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年度2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl整理欄, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl個人番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl法人番号02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl法人番号01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl法人番号注意書, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl整理欄1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl整理欄2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt提出用, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt源泉徴収Ver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
