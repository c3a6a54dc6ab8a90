Partial Class R_退職所得受給申告書
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: このプロシージャは ActiveReports デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.線25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤務年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線67 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト109 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト177 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者所在地１ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト110 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト174 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線58 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト149 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線50 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト173 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト79 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト96 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt団員住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線53 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト105 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト162 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト108 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt作成年度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線59 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト104 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト92 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト176 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト155 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト165 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト112 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線57 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ボックス9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.線49 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線70 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト93 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト82 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線66 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線54 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線56 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト180 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト164 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト178 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt自勤務期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト74 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線47 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線52 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト148 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト95 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト85 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト77 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト144 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線68 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト168 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者所在地２ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト101 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線51 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線77 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト81 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト159 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線71 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト167 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト78 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト125 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト97 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線75 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト171 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt団員郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt団員住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト103 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線55 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト91 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト106 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト90 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト175 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線31 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線45 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト166 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト107 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト76 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線76 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト152 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支払者団体名称 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト146 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト158 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線64 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線46 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト100 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt至勤務期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト163 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ボックス13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.線22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト145 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線65 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト94 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト102 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト179 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト111 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt団員氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト169 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト113 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線69 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト89 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト147 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ボックス11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt自特定役員勤務期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt至特定役員勤務期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label67 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label68 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label69 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label70 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label71 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label72 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label73 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label74 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label76 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label78 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label79 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label81 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label82 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label77 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label85 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label86 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label89 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label90 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label91 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label92 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label93 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label94 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label95 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label96 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label97 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label98 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label99 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label100 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label101 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label102 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label103 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label104 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label105 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label106 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label107 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label108 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label109 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label110 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label111 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label112 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label113 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label114 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label115 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label116 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label117 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label118 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label119 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label120 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label121 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label122 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label125 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label126 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label127 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label128 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label129 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label130 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label123 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label132 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label133 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label134 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label135 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label136 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label124 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label131 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label137 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label138 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt役員勤務年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt特定期間有 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label140 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line45 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line46 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line47 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line48 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line49 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line50 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line51 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line52 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line53 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line54 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line55 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label141 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label142 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label143 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line56 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label144 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt特定期間無 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txt勤務年数,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト47,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト109,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト177,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト40,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt支払者所在地１,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト110,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト174,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト149,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト173,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト19,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト79,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト96,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト75,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt団員住所2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト105,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト162,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト108,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt作成年度,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト104,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト92,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト176,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト84,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト155,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt支払者郵便番号,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト165,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト112,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト38,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト28,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト93,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト82,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト58,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト18,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト180,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト59,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト164,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト178,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト88,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt自勤務期間,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト74,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト83,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト29,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト148,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト95,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト85,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト33,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト77,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト144,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト17,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト34,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト168,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt支払者所在地２,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト25,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト101,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト81,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト159,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト167,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト78,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト125,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト97,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト32,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト27,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト39,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト171,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt団員郵便番号,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt退職年月日,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt団員住所1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト87,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト103,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト91,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト106,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト49,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト20,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト36,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト35,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト24,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト23,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト90,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト175,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト80,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト166,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト107,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト76,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト152,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト26,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt支払者団体名称,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト146,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト158,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト15,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト100,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt至勤務期間,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト30,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト37,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト163,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト145,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト22,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト94,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト102,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト179,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト111,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt団員氏名,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト169,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト113,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト89,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.テキスト147,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label15,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label17,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label18,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label19,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label20,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label21,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label22,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label23,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label24,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label25,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt自特定役員勤務期間,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt至特定役員勤務期間,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label26,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label27,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label28,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label29,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label30,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label31,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label32,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label33,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label34,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label35,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label36,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label37,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label38,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label39,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label40,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label41,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label42,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label43,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label44,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label45,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label46,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label47,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label49,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label50,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label51,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label52,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label53,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label54,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label55,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label56,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label57,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label48,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label58,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label59,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label60,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label61,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label62,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label63,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label64,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label65,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label66,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label67,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label68,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label69,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label70,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label71,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label72,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label73,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label74,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label75,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label76,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label78,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label79,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label80,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label81,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label82,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label83,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label77,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label84,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label85,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label86,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label87,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label88,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label89,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label90,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label91,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label92,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label93,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label94,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label95,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label96,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label97,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label98,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label99,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label100,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label101,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label102,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label103,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label104,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label105,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label106,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label107,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label108,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label109,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label110,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label111,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label112,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label113,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label114,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label115,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label116,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label117,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label118,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label119,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label120,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label121,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label122,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label125,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label126,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label127,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label128,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label129,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label130,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label123,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label132,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label133,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label134,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label135,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label136,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label124,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label131,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label137,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label138,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt役員勤務年数,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt特定期間有,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label140,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label141,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label142,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label143,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label144,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt特定期間無,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        Me.InitializeComponentPart2
        Me.InitializeComponentPart3
        Me.InitializeComponentPart4
        Me.InitializeComponentPart5
        Me.InitializeComponentPart6
    End Sub

End Class
