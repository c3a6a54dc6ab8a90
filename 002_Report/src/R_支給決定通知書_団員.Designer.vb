<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R_支給決定通知書_団員
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_支給決定通知書_団員))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.ボックス2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ボックス1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txt支給基礎階級 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt振込日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt組合管理者名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt退職報償金 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.線12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt金融機関名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt口座名義人名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt宛名氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt発信日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支店名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt組合名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt預金種目 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt発信番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt口座番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.線3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.テキスト29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.線9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.txt支給基礎階級, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt振込日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt組合管理者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職報償金, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt金融機関名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt口座名義人名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt宛名氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt発信日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支店名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt組合名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt預金種目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt発信番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt口座番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ボックス2, Me.ボックス1, Me.txt支給基礎階級, Me.テキスト9, Me.テキスト26, Me.テキスト31, Me.テキスト28, Me.txt振込日, Me.txt組合管理者名, Me.線5, Me.テキスト2, Me.txt退職報償金, Me.線7, Me.線6, Me.テキスト7, Me.線11, Me.線12, Me.テキスト5, Me.線2, Me.テキスト30, Me.txt金融機関名, Me.テキスト11, Me.線10, Me.テキスト6, Me.txt氏名, Me.テキスト8, Me.線8, Me.txt口座名義人名, Me.txt宛名氏名, Me.txt住所2, Me.テキスト10, Me.txt発信日, Me.テキスト12, Me.txt支店名, Me.線4, Me.テキスト32, Me.txt組合名, Me.txt預金種目, Me.txt郵便番号, Me.テキスト3, Me.txt発信番号, Me.txt勤務年数, Me.txt住所1, Me.txt口座番号, Me.線3, Me.テキスト29, Me.線9})
        Me.Detail.Height = 8.68504!
        Me.Detail.Name = "Detail"
        Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        '
        'ボックス2
        '
        Me.ボックス2.BackColor = System.Drawing.Color.White
        Me.ボックス2.Height = 1.116667!
        Me.ボックス2.Left = 0.8890586!
        Me.ボックス2.Name = "ボックス2"
        Me.ボックス2.RoundingRadius = 9.999999!
        Me.ボックス2.Top = 6.219505!
        Me.ボックス2.Width = 6.114583!
        '
        'ボックス1
        '
        Me.ボックス1.BackColor = System.Drawing.Color.White
        Me.ボックス1.Height = 0.8631945!
        Me.ボックス1.Left = 0.9064198!
        Me.ボックス1.Name = "ボックス1"
        Me.ボックス1.RoundingRadius = 9.999999!
        Me.ボックス1.Top = 4.422283!
        Me.ボックス1.Width = 6.114583!
        '
        'txt支給基礎階級
        '
        Me.txt支給基礎階級.CanGrow = False
        Me.txt支給基礎階級.DataField = "支給基礎階級"
        Me.txt支給基礎階級.Height = 0.1722222!
        Me.txt支給基礎階級.Left = 2.516142!
        Me.txt支給基礎階級.Name = "txt支給基礎階級"
        Me.txt支給基礎階級.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt支給基礎階級.Text = "支給基礎階級"
        Me.txt支給基礎階級.Top = 4.769685!
        Me.txt支給基礎階級.Width = 1.367361!
        '
        'テキスト9
        '
        Me.テキスト9.Height = 0.1770833!
        Me.テキスト9.HyperLink = Nothing
        Me.テキスト9.Left = 0.864567!
        Me.テキスト9.Name = "テキスト9"
        Me.テキスト9.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト9.Text = "振       込       日"
        Me.テキスト9.Top = 7.107874!
        Me.テキスト9.Width = 1.127778!
        '
        'テキスト26
        '
        Me.テキスト26.Height = 0.2291667!
        Me.テキスト26.HyperLink = Nothing
        Me.テキスト26.Left = 2.919258!
        Me.テキスト26.Name = "テキスト26"
        Me.テキスト26.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.テキスト26.Text = "様"
        Me.テキスト26.Top = 0.8985564!
        Me.テキスト26.Width = 0.1770833!
        '
        'テキスト31
        '
        Me.テキスト31.Height = 0.1614173!
        Me.テキスト31.HyperLink = Nothing
        Me.テキスト31.Left = 0.9551182!
        Me.テキスト31.Name = "テキスト31"
        Me.テキスト31.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト31.Text = "氏                        名"
        Me.テキスト31.Top = 4.468898!
        Me.テキスト31.Width = 1.437008!
        '
        'テキスト28
        '
        Me.テキスト28.Height = 0.2083333!
        Me.テキスト28.HyperLink = Nothing
        Me.テキスト28.Left = 0.02086614!
        Me.テキスト28.Name = "テキスト28"
        Me.テキスト28.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 12pt; text-align: center"
        Me.テキスト28.Text = "退職報償金支給決定通知書"
        Me.テキスト28.Top = 2.071654!
        Me.テキスト28.Width = 7.875!
        '
        'txt振込日
        '
        Me.txt振込日.CanGrow = False
        Me.txt振込日.DataField = "振込日"
        Me.txt振込日.Height = 0.1614173!
        Me.txt振込日.Left = 2.065748!
        Me.txt振込日.Name = "txt振込日"
        Me.txt振込日.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt振込日.Text = "振込日"
        Me.txt振込日.Top = 7.109056!
        Me.txt振込日.Width = 3.401575!
        '
        'txt組合管理者名
        '
        Me.txt組合管理者名.CanGrow = False
        Me.txt組合管理者名.DataField = "組合管理者名"
        Me.txt組合管理者名.Height = 0.1930556!
        Me.txt組合管理者名.Left = 3.691733!
        Me.txt組合管理者名.Name = "txt組合管理者名"
        Me.txt組合管理者名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt組合管理者名.Text = "組合管理者名"
        Me.txt組合管理者名.Top = 1.54252!
        Me.txt組合管理者名.Width = 2.868056!
        '
        '線5
        '
        Me.線5.Height = 0.0!
        Me.線5.Left = 0.9094488!
        Me.線5.LineWeight = 1.0!
        Me.線5.Name = "線5"
        Me.線5.Top = 4.688255!
        Me.線5.Width = 6.111554!
        Me.線5.X1 = 0.9094488!
        Me.線5.X2 = 7.021003!
        Me.線5.Y1 = 4.688255!
        Me.線5.Y2 = 4.688255!
        '
        'テキスト2
        '
        Me.テキスト2.Height = 0.1583333!
        Me.テキスト2.HyperLink = Nothing
        Me.テキスト2.Left = 0.9551182!
        Me.テキスト2.Name = "テキスト2"
        Me.テキスト2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト2.Text = "支  給  基  礎  階  級"
        Me.テキスト2.Top = 4.769685!
        Me.テキスト2.Width = 1.4375!
        '
        'txt退職報償金
        '
        Me.txt退職報償金.CanGrow = False
        Me.txt退職報償金.DataField = "退職報償金"
        Me.txt退職報償金.Height = 0.1694444!
        Me.txt退職報償金.Left = 2.459843!
        Me.txt退職報償金.Name = "txt退職報償金"
        Me.txt退職報償金.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt退職報償金.Text = "退職報償金"
        Me.txt退職報償金.Top = 5.043701!
        Me.txt退職報償金.Width = 1.436111!
        '
        '線7
        '
        Me.線7.Height = 0.0!
        Me.線7.Left = 0.8897638!
        Me.線7.LineWeight = 1.0!
        Me.線7.Name = "線7"
        Me.線7.Top = 6.528533!
        Me.線7.Width = 6.113183!
        Me.線7.X1 = 0.8897638!
        Me.線7.X2 = 7.002947!
        Me.線7.Y1 = 6.528533!
        Me.線7.Y2 = 6.528533!
        '
        '線6
        '
        Me.線6.Height = 0.0!
        Me.線6.Left = 0.909892!
        Me.線6.LineWeight = 1.0!
        Me.線6.Name = "線6"
        Me.線6.Top = 4.979921!
        Me.線6.Width = 6.109793!
        Me.線6.X1 = 0.909892!
        Me.線6.X2 = 7.019685!
        Me.線6.Y1 = 4.979921!
        Me.線6.Y2 = 4.979921!
        '
        'テキスト7
        '
        Me.テキスト7.Height = 0.1631944!
        Me.テキスト7.HyperLink = Nothing
        Me.テキスト7.Left = 0.9059056!
        Me.テキスト7.Name = "テキスト7"
        Me.テキスト7.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: justify; text-justify: distrib" &
    "ute-all-lines"
        Me.テキスト7.Text = "預金種目"
        Me.テキスト7.Top = 6.581497!
        Me.テキスト7.Width = 1.073611!
        '
        '線11
        '
        Me.線11.Height = 0.5882759!
        Me.線11.Left = 3.98142!
        Me.線11.LineWeight = 1.0!
        Me.線11.Name = "線11"
        Me.線11.Top = 6.218811!
        Me.線11.Width = 0.0!
        Me.線11.X1 = 3.98142!
        Me.線11.X2 = 3.98142!
        Me.線11.Y1 = 6.218811!
        Me.線11.Y2 = 6.807087!
        '
        '線12
        '
        Me.線12.Height = 0.5889711!
        Me.線12.Left = 4.943225!
        Me.線12.LineWeight = 1.0!
        Me.線12.Name = "線12"
        Me.線12.Top = 6.218116!
        Me.線12.Width = 0.0!
        Me.線12.X1 = 4.943225!
        Me.線12.X2 = 4.943225!
        Me.線12.Y1 = 6.218116!
        Me.線12.Y2 = 6.807087!
        '
        'テキスト5
        '
        Me.テキスト5.Height = 0.1770833!
        Me.テキスト5.HyperLink = Nothing
        Me.テキスト5.Left = 3.976378!
        Me.テキスト5.Name = "テキスト5"
        Me.テキスト5.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト5.Text = "勤     務     年     数"
        Me.テキスト5.Top = 4.755512!
        Me.テキスト5.Width = 1.385417!
        '
        '線2
        '
        Me.線2.Height = 0.8533359!
        Me.線2.Left = 2.423781!
        Me.線2.LineWeight = 1.0!
        Me.線2.Name = "線2"
        Me.線2.Top = 4.425197!
        Me.線2.Width = 0.0!
        Me.線2.X1 = 2.423781!
        Me.線2.X2 = 2.423781!
        Me.線2.Y1 = 4.425197!
        Me.線2.Y2 = 5.278533!
        '
        'テキスト30
        '
        Me.テキスト30.Height = 0.1666667!
        Me.テキスト30.HyperLink = Nothing
        Me.テキスト30.Left = 0.0!
        Me.テキスト30.Name = "テキスト30"
        Me.テキスト30.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 11pt; text-align: center"
        Me.テキスト30.Text = "記"
        Me.テキスト30.Top = 3.477953!
        Me.テキスト30.Width = 7.864583!
        '
        'txt金融機関名
        '
        Me.txt金融機関名.CanGrow = False
        Me.txt金融機関名.DataField = "金融機関名"
        Me.txt金融機関名.Height = 0.1590278!
        Me.txt金融機関名.Left = 2.005906!
        Me.txt金融機関名.Name = "txt金融機関名"
        Me.txt金融機関名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt金融機関名.Text = "金融機関名"
        Me.txt金融機関名.Top = 6.307087!
        Me.txt金融機関名.Width = 2.109055!
        '
        'テキスト11
        '
        Me.テキスト11.Height = 0.1631944!
        Me.テキスト11.HyperLink = Nothing
        Me.テキスト11.Left = 3.958662!
        Me.テキスト11.Name = "テキスト11"
        Me.テキスト11.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト11.Text = "口   座   番   号"
        Me.テキスト11.Top = 6.579922!
        Me.テキスト11.Width = 0.9895833!
        '
        '線10
        '
        Me.線10.Height = 1.113751!
        Me.線10.Left = 1.979336!
        Me.線10.LineWeight = 1.0!
        Me.線10.Name = "線10"
        Me.線10.Top = 6.220894!
        Me.線10.Width = 0.0!
        Me.線10.X1 = 1.979336!
        Me.線10.X2 = 1.979336!
        Me.線10.Y1 = 6.220894!
        Me.線10.Y2 = 7.334645!
        '
        'テキスト6
        '
        Me.テキスト6.Height = 0.1614173!
        Me.テキスト6.HyperLink = Nothing
        Me.テキスト6.Left = 0.8933071!
        Me.テキスト6.Name = "テキスト6"
        Me.テキスト6.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト6.Text = "金  融  機  関  名"
        Me.テキスト6.Top = 6.309843!
        Me.テキスト6.Width = 1.122047!
        '
        'txt氏名
        '
        Me.txt氏名.CanGrow = False
        Me.txt氏名.DataField = "氏名"
        Me.txt氏名.Height = 0.1614173!
        Me.txt氏名.Left = 2.516142!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt氏名.Text = "氏名"
        Me.txt氏名.Top = 4.475591!
        Me.txt氏名.Width = 1.968504!
        '
        'テキスト8
        '
        Me.テキスト8.Height = 0.1979167!
        Me.テキスト8.HyperLink = Nothing
        Me.テキスト8.Left = 0.872441!
        Me.テキスト8.Name = "テキスト8"
        Me.テキスト8.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト8.Text = "受       取       人"
        Me.テキスト8.Top = 6.852757!
        Me.テキスト8.Width = 1.127778!
        '
        '線8
        '
        Me.線8.Height = 0.0!
        Me.線8.Left = 0.8897638!
        Me.線8.LineWeight = 1.0!
        Me.線8.Name = "線8"
        Me.線8.Top = 6.806311!
        Me.線8.Width = 6.107628!
        Me.線8.X1 = 0.8897638!
        Me.線8.X2 = 6.997392!
        Me.線8.Y1 = 6.806311!
        Me.線8.Y2 = 6.806311!
        '
        'txt口座名義人名
        '
        Me.txt口座名義人名.CanGrow = False
        Me.txt口座名義人名.DataField = "口座名義人名"
        Me.txt口座名義人名.Height = 0.1604167!
        Me.txt口座名義人名.Left = 2.065748!
        Me.txt口座名義人名.Name = "txt口座名義人名"
        Me.txt口座名義人名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt口座名義人名.Text = "口座名義人名"
        Me.txt口座名義人名.Top = 6.859056!
        Me.txt口座名義人名.Width = 3.020833!
        '
        'txt宛名氏名
        '
        Me.txt宛名氏名.CanGrow = False
        Me.txt宛名氏名.DataField = "宛名氏名"
        Me.txt宛名氏名.Height = 0.2291667!
        Me.txt宛名氏名.Left = 1.019258!
        Me.txt宛名氏名.Name = "txt宛名氏名"
        Me.txt宛名氏名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; font-size: 9pt; text-align: left"
        Me.txt宛名氏名.Text = "宛名氏名"
        Me.txt宛名氏名.Top = 0.8985564!
        Me.txt宛名氏名.Width = 1.833333!
        '
        'txt住所2
        '
        Me.txt住所2.CanGrow = False
        Me.txt住所2.DataField = "住所2"
        Me.txt住所2.Height = 0.2034722!
        Me.txt住所2.Left = 0.9484253!
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt住所2.Text = "住所2"
        Me.txt住所2.Top = 0.5638342!
        Me.txt住所2.Width = 2.891339!
        '
        'テキスト10
        '
        Me.テキスト10.Height = 0.1614173!
        Me.テキスト10.HyperLink = Nothing
        Me.テキスト10.Left = 4.002756!
        Me.テキスト10.Name = "テキスト10"
        Me.テキスト10.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: justify; text-justify: distrib" &
    "ute-all-lines"
        Me.テキスト10.Text = "支店名"
        Me.テキスト10.Top = 6.296063!
        Me.テキスト10.Width = 0.9370079!
        '
        'txt発信日
        '
        Me.txt発信日.CanGrow = False
        Me.txt発信日.DataField = "[@発信日]"
        Me.txt発信日.Height = 0.1614173!
        Me.txt発信日.Left = 4.12517!
        Me.txt発信日.Name = "txt発信日"
        Me.txt発信日.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt発信日.Text = "[@発信日]"
        Me.txt発信日.Top = 0.3146437!
        Me.txt発信日.Width = 3.255906!
        '
        'テキスト12
        '
        Me.テキスト12.Height = 0.15625!
        Me.テキスト12.HyperLink = Nothing
        Me.テキスト12.Left = 1.01063!
        Me.テキスト12.Name = "テキスト12"
        Me.テキスト12.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.テキスト12.Text = "２  振込先"
        Me.テキスト12.Top = 6.029922!
        Me.テキスト12.Width = 1.645833!
        '
        'txt支店名
        '
        Me.txt支店名.CanGrow = False
        Me.txt支店名.DataField = "支店名"
        Me.txt支店名.Height = 0.1574803!
        Me.txt支店名.Left = 4.97756!
        Me.txt支店名.Name = "txt支店名"
        Me.txt支店名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt支店名.Text = "支店名"
        Me.txt支店名.Top = 6.301575!
        Me.txt支店名.Width = 2.007874!
        '
        '線4
        '
        Me.線4.Height = 0.2913394!
        Me.線4.Left = 5.382114!
        Me.線4.LineWeight = 1.0!
        Me.線4.Name = "線4"
        Me.線4.Top = 4.688976!
        Me.線4.Width = 0.0!
        Me.線4.X1 = 5.382114!
        Me.線4.X2 = 5.382114!
        Me.線4.Y1 = 4.688976!
        Me.線4.Y2 = 4.980315!
        '
        'テキスト32
        '
        Me.テキスト32.Height = 0.1548611!
        Me.テキスト32.HyperLink = Nothing
        Me.テキスト32.Left = 1.0!
        Me.テキスト32.Name = "テキスト32"
        Me.テキスト32.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.テキスト32.Text = "１  退職報償金支給額"
        Me.テキスト32.Top = 4.22441!
        Me.テキスト32.Width = 1.645833!
        '
        'txt組合名
        '
        Me.txt組合名.CanGrow = False
        Me.txt組合名.DataField = "組合名"
        Me.txt組合名.Height = 0.1722222!
        Me.txt組合名.Left = 2.433858!
        Me.txt組合名.Name = "txt組合名"
        Me.txt組合名.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt組合名.Text = "組合名"
        Me.txt組合名.Top = 1.344488!
        Me.txt組合名.Width = 4.138353!
        '
        'txt預金種目
        '
        Me.txt預金種目.CanGrow = False
        Me.txt預金種目.DataField = "預金種目"
        Me.txt預金種目.Height = 0.1701389!
        Me.txt預金種目.Left = 2.065748!
        Me.txt預金種目.Name = "txt預金種目"
        Me.txt預金種目.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt預金種目.Text = "預金種目"
        Me.txt預金種目.Top = 6.582678!
        Me.txt預金種目.Width = 0.7333333!
        '
        'txt郵便番号
        '
        Me.txt郵便番号.CanGrow = False
        Me.txt郵便番号.DataField = "郵便番号"
        Me.txt郵便番号.Height = 0.1694444!
        Me.txt郵便番号.Left = 0.9484253!
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt郵便番号.Text = "郵便番号"
        Me.txt郵便番号.Top = 0.08188977!
        Me.txt郵便番号.Width = 0.75!
        '
        'テキスト3
        '
        Me.テキスト3.Height = 0.1729167!
        Me.テキスト3.HyperLink = Nothing
        Me.テキスト3.Left = 0.8850394!
        Me.テキスト3.Name = "テキスト3"
        Me.テキスト3.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: center"
        Me.テキスト3.Text = "退 職 報 償 金 支 給 額"
        Me.テキスト3.Top = 5.043701!
        Me.テキスト3.Width = 1.565972!
        '
        'txt発信番号
        '
        Me.txt発信番号.CanGrow = False
        Me.txt発信番号.DataField = "[@発信番号]"
        Me.txt発信番号.Height = 0.1614173!
        Me.txt発信番号.Left = 4.12517!
        Me.txt発信番号.Name = "txt発信番号"
        Me.txt発信番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: right"
        Me.txt発信番号.Text = "[@発信番号]"
        Me.txt発信番号.Top = 0.1132549!
        Me.txt発信番号.Width = 3.251969!
        '
        'txt勤務年数
        '
        Me.txt勤務年数.CanGrow = False
        Me.txt勤務年数.DataField = "勤務年数"
        Me.txt勤務年数.Height = 0.1614173!
        Me.txt勤務年数.Left = 5.526378!
        Me.txt勤務年数.Name = "txt勤務年数"
        Me.txt勤務年数.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt勤務年数.Text = "勤務年数"
        Me.txt勤務年数.Top = 4.755512!
        Me.txt勤務年数.Width = 0.7322835!
        '
        'txt住所1
        '
        Me.txt住所1.CanGrow = False
        Me.txt住所1.DataField = "住所1"
        Me.txt住所1.Height = 0.1618056!
        Me.txt住所1.Left = 0.9484253!
        Me.txt住所1.Name = "txt住所1"
        Me.txt住所1.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt住所1.Text = "住所1"
        Me.txt住所1.Top = 0.3555009!
        Me.txt住所1.Width = 2.891339!
        '
        'txt口座番号
        '
        Me.txt口座番号.CanGrow = False
        Me.txt口座番号.DataField = "口座番号"
        Me.txt口座番号.Height = 0.1979167!
        Me.txt口座番号.Left = 4.992126!
        Me.txt口座番号.Name = "txt口座番号"
        Me.txt口座番号.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.txt口座番号.Text = "口座番号"
        Me.txt口座番号.Top = 6.578347!
        Me.txt口座番号.Width = 0.6645833!
        '
        '線3
        '
        Me.線3.Height = 0.2923341!
        Me.線3.Left = 3.958503!
        Me.線3.LineWeight = 1.0!
        Me.線3.Name = "線3"
        Me.線3.Top = 4.688976!
        Me.線3.Width = 0.0!
        Me.線3.X1 = 3.958503!
        Me.線3.X2 = 3.958503!
        Me.線3.Y1 = 4.688976!
        Me.線3.Y2 = 4.98131!
        '
        'テキスト29
        '
        Me.テキスト29.Height = 0.2013889!
        Me.テキスト29.HyperLink = Nothing
        Me.テキスト29.Left = 1.198032!
        Me.テキスト29.Name = "テキスト29"
        Me.テキスト29.Style = "color: Black; font-family: ＭＳ Ｐ明朝; text-align: left"
        Me.テキスト29.Text = "下記のとおり退職報償金を支給することに決定したので通知します。"
        Me.テキスト29.Top = 2.741732!
        Me.テキスト29.Width = 5.802083!
        '
        '線9
        '
        Me.線9.Height = 0.0!
        Me.線9.Left = 0.8897638!
        Me.線9.LineWeight = 1.0!
        Me.線9.Name = "線9"
        Me.線9.Top = 7.064644!
        Me.線9.Width = 6.105545!
        Me.線9.X1 = 0.8897638!
        Me.線9.X2 = 6.995309!
        Me.線9.Y1 = 7.064644!
        Me.線9.Y2 = 7.064644!
        '
        'R_支給決定通知書_団員
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.2007874!
        Me.PageSettings.Margins.Left = 0.2007874!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5511811!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.862205!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color:" &
            " Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt支給基礎階級, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt振込日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt組合管理者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職報償金, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt金融機関名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt口座名義人名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt宛名氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt発信日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支店名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt組合名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt預金種目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt発信番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt口座番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents txt支給基礎階級 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt振込日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt組合管理者名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents 線5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt退職報償金 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents 線7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt金融機関名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt口座名義人名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt宛名氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt住所2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt発信日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt支店名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents 線4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt組合名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt預金種目 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt郵便番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt発信番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt勤務年数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ボックス1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txt住所1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt口座番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents 線3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線9 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
