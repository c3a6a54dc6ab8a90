<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class R_支給決定通知書_団体
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'フォーム デザイナを使って変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_支給決定通知書_団体))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt退職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給基礎階級 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt退職報償金 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt振込日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.受付番号グループヘッダ = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.txt組合名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt組合管理者名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.テキスト3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.テキスト2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt発信日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt調書証明団体名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt調書証明団体住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt調書証明団体住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt発信番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt調書証明団体郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt調書証明団体長名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.受付番号グループフッタ = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職報償金合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupHeader3 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter3 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給基礎階級, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職報償金, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt振込日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt組合名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt組合管理者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt発信日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt発信番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体長名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職報償金合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.txt氏名, Me.txt退職年月日, Me.txt支給基礎階級, Me.txt勤務年数, Me.txt退職報償金, Me.txt振込日})
        Me.Detail.Height = 0.3937008!
        Me.Detail.Name = "Detail"
        '
        'Line10
        '
        Me.Line10.AnchorBottom = True
        Me.Line10.Height = 0.3976378!
        Me.Line10.Left = 0.1125984!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 0.1125984!
        Me.Line10.X2 = 0.1125984!
        Me.Line10.Y1 = 0!
        Me.Line10.Y2 = 0.3976378!
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 0.1102362!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.3937007!
        Me.Line11.Width = 6.889764!
        Me.Line11.X1 = 0.1102362!
        Me.Line11.X2 = 7.0!
        Me.Line11.Y1 = 0.3937007!
        Me.Line11.Y2 = 0.3937007!
        '
        'Line12
        '
        Me.Line12.AnchorBottom = True
        Me.Line12.Height = 0.3937007!
        Me.Line12.Left = 1.935434!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0!
        Me.Line12.Width = 0!
        Me.Line12.X1 = 1.935434!
        Me.Line12.X2 = 1.935434!
        Me.Line12.Y1 = 0!
        Me.Line12.Y2 = 0.3937007!
        '
        'Line13
        '
        Me.Line13.AnchorBottom = True
        Me.Line13.Height = 0.3937007!
        Me.Line13.Left = 3.041733!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0!
        Me.Line13.Width = 0!
        Me.Line13.X1 = 3.041733!
        Me.Line13.X2 = 3.041733!
        Me.Line13.Y1 = 0!
        Me.Line13.Y2 = 0.3937007!
        '
        'Line14
        '
        Me.Line14.AnchorBottom = True
        Me.Line14.Height = 0.3937007!
        Me.Line14.Left = 3.911813!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0!
        Me.Line14.Width = 0!
        Me.Line14.X1 = 3.911813!
        Me.Line14.X2 = 3.911813!
        Me.Line14.Y1 = 0!
        Me.Line14.Y2 = 0.3937007!
        '
        'Line15
        '
        Me.Line15.AnchorBottom = True
        Me.Line15.Height = 0.3937007!
        Me.Line15.Left = 4.703149!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0!
        Me.Line15.Width = 0!
        Me.Line15.X1 = 4.703149!
        Me.Line15.X2 = 4.703149!
        Me.Line15.Y1 = 0!
        Me.Line15.Y2 = 0.3937007!
        '
        'Line16
        '
        Me.Line16.AnchorBottom = True
        Me.Line16.Height = 0.3937007!
        Me.Line16.Left = 5.774016!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0!
        Me.Line16.Width = 0!
        Me.Line16.X1 = 5.774016!
        Me.Line16.X2 = 5.774016!
        Me.Line16.Y1 = 0!
        Me.Line16.Y2 = 0.3937007!
        '
        'Line17
        '
        Me.Line17.AnchorBottom = True
        Me.Line17.Height = 0.3976378!
        Me.Line17.Left = 6.998425!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0!
        Me.Line17.Width = 0!
        Me.Line17.X1 = 6.998425!
        Me.Line17.X2 = 6.998425!
        Me.Line17.Y1 = 0!
        Me.Line17.Y2 = 0.3976378!
        '
        'txt氏名
        '
        Me.txt氏名.DataField = "氏名"
        Me.txt氏名.Height = 0.1574803!
        Me.txt氏名.Left = 0.1897637!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "font-family: ＭＳ 明朝; font-size: 9pt"
        Me.txt氏名.Text = "氏名"
        Me.txt氏名.Top = 0.1574803!
        Me.txt氏名.Width = 1.740157!
        '
        'txt退職年月日
        '
        Me.txt退職年月日.DataField = "退職年月日"
        Me.txt退職年月日.Height = 0.1574803!
        Me.txt退職年月日.Left = 1.933859!
        Me.txt退職年月日.Name = "txt退職年月日"
        Me.txt退職年月日.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center"
        Me.txt退職年月日.Text = "退職年月日"
        Me.txt退職年月日.Top = 0.1574803!
        Me.txt退職年月日.Width = 1.106299!
        '
        'txt支給基礎階級
        '
        Me.txt支給基礎階級.DataField = "支給基礎階級"
        Me.txt支給基礎階級.Height = 0.1574803!
        Me.txt支給基礎階級.Left = 3.118897!
        Me.txt支給基礎階級.Name = "txt支給基礎階級"
        Me.txt支給基礎階級.Style = "font-family: ＭＳ 明朝; font-size: 9pt"
        Me.txt支給基礎階級.Text = "支給基礎階級"
        Me.txt支給基礎階級.Top = 0.1574803!
        Me.txt支給基礎階級.Width = 0.7913389!
        '
        'txt勤務年数
        '
        Me.txt勤務年数.DataField = "勤務年数"
        Me.txt勤務年数.Height = 0.1574803!
        Me.txt勤務年数.Left = 3.988976!
        Me.txt勤務年数.Name = "txt勤務年数"
        Me.txt勤務年数.Style = "font-family: ＭＳ 明朝; font-size: 9pt"
        Me.txt勤務年数.Text = "勤務年数"
        Me.txt勤務年数.Top = 0.1574803!
        Me.txt勤務年数.Width = 0.7125986!
        '
        'txt退職報償金
        '
        Me.txt退職報償金.DataField = "退職報償金"
        Me.txt退職報償金.Height = 0.1574803!
        Me.txt退職報償金.Left = 4.701574!
        Me.txt退職報償金.Name = "txt退職報償金"
        Me.txt退職報償金.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: right"
        Me.txt退職報償金.Text = "退職報償金"
        Me.txt退職報償金.Top = 0.1574803!
        Me.txt退職報償金.Width = 0.9881889!
        '
        'txt振込日
        '
        Me.txt振込日.DataField = "振込日"
        Me.txt振込日.Height = 0.1574803!
        Me.txt振込日.Left = 5.851182!
        Me.txt振込日.Name = "txt振込日"
        Me.txt振込日.Style = "font-family: ＭＳ 明朝; font-size: 9pt"
        Me.txt振込日.Text = "振込日"
        Me.txt振込日.Top = 0.1574803!
        Me.txt振込日.Width = 1.110236!
        '
        '受付番号グループヘッダ
        '
        Me.受付番号グループヘッダ.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt組合名, Me.txt組合管理者名, Me.テキスト3, Me.テキスト2, Me.txt発信日, Me.txt調書証明団体名, Me.txt調書証明団体住所1, Me.txt調書証明団体住所2, Me.txt発信番号, Me.txt調書証明団体郵便番号, Me.txt調書証明団体長名})
        Me.受付番号グループヘッダ.DataField = "受付番号"
        Me.受付番号グループヘッダ.Height = 4.72441!
        Me.受付番号グループヘッダ.Name = "受付番号グループヘッダ"
        Me.受付番号グループヘッダ.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        '
        'txt組合名
        '
        Me.txt組合名.CanGrow = False
        Me.txt組合名.DataField = "組合名"
        Me.txt組合名.Height = 0.1574803!
        Me.txt組合名.Left = 2.722047!
        Me.txt組合名.Name = "txt組合名"
        Me.txt組合名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt組合名.SummaryGroup = "_セクション11_セクション13"
        Me.txt組合名.Text = "組合名"
        Me.txt組合名.Top = 1.371654!
        Me.txt組合名.Width = 3.283465!
        '
        'txt組合管理者名
        '
        Me.txt組合管理者名.CanGrow = False
        Me.txt組合管理者名.DataField = "組合管理者名"
        Me.txt組合管理者名.Height = 0.1574803!
        Me.txt組合管理者名.Left = 3.552756!
        Me.txt組合管理者名.Name = "txt組合管理者名"
        Me.txt組合管理者名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt組合管理者名.SummaryGroup = "_セクション11_セクション13"
        Me.txt組合管理者名.Text = "組合管理者名"
        Me.txt組合管理者名.Top = 1.572441!
        Me.txt組合管理者名.Width = 2.452756!
        '
        'テキスト3
        '
        Me.テキスト3.Height = 0.3958333!
        Me.テキスト3.HyperLink = Nothing
        Me.テキスト3.Left = 0.7358268!
        Me.テキスト3.LineSpacing = 1.0!
        Me.テキスト3.Name = "テキスト3"
        Me.テキスト3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト3.Text = "　請求のあった退職報償金については、別添「退職報償金支給決定一覧」のとおり支給することに決定したので通知します。"
        Me.テキスト3.Top = 4.199213!
        Me.テキスト3.Width = 5.620833!
        '
        'テキスト2
        '
        Me.テキスト2.Height = 0.1979167!
        Me.テキスト2.HyperLink = Nothing
        Me.テキスト2.Left = 0.1023622!
        Me.テキスト2.Name = "テキスト2"
        Me.テキスト2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 12pt; text-align: center"
        Me.テキスト2.Text = "退職報償金の支給決定について（通知）"
        Me.テキスト2.Top = 3.526378!
        Me.テキスト2.Width = 6.8875!
        '
        'txt発信日
        '
        Me.txt発信日.CanGrow = False
        Me.txt発信日.DataField = "[@発信日]"
        Me.txt発信日.Height = 0.1583333!
        Me.txt発信日.Left = 3.828347!
        Me.txt発信日.Name = "txt発信日"
        Me.txt発信日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt発信日.SummaryGroup = "_セクション11_セクション13"
        Me.txt発信日.Text = "[@発信日]"
        Me.txt発信日.Top = 0.3047244!
        Me.txt発信日.Width = 2.85!
        '
        'txt調書証明団体名
        '
        Me.txt調書証明団体名.CanGrow = False
        Me.txt調書証明団体名.DataField = "調書証明団体名"
        Me.txt調書証明団体名.Height = 0.1583333!
        Me.txt調書証明団体名.Left = 0.5740158!
        Me.txt調書証明団体名.Name = "txt調書証明団体名"
        Me.txt調書証明団体名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体名.SummaryGroup = "_セクション11_セクション13"
        Me.txt調書証明団体名.Text = "調書証明団体名"
        Me.txt調書証明団体名.Top = 0.7811024!
        Me.txt調書証明団体名.Width = 2.889583!
        '
        'txt調書証明団体住所1
        '
        Me.txt調書証明団体住所1.CanGrow = False
        Me.txt調書証明団体住所1.DataField = "調書証明団体住所1"
        Me.txt調書証明団体住所1.Height = 0.1583333!
        Me.txt調書証明団体住所1.Left = 0.3771654!
        Me.txt調書証明団体住所1.Name = "txt調書証明団体住所1"
        Me.txt調書証明団体住所1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体住所1.SummaryGroup = "_セクション11_セクション13"
        Me.txt調書証明団体住所1.Text = "調書証明団体住所1"
        Me.txt調書証明団体住所1.Top = 0.3440945!
        Me.txt調書証明団体住所1.Width = 2.889583!
        '
        'txt調書証明団体住所2
        '
        Me.txt調書証明団体住所2.CanGrow = False
        Me.txt調書証明団体住所2.DataField = "調書証明団体住所2"
        Me.txt調書証明団体住所2.Height = 0.1583333!
        Me.txt調書証明団体住所2.Left = 0.3771654!
        Me.txt調書証明団体住所2.Name = "txt調書証明団体住所2"
        Me.txt調書証明団体住所2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体住所2.SummaryGroup = "_セクション11_セクション13"
        Me.txt調書証明団体住所2.Text = "調書証明団体住所2"
        Me.txt調書証明団体住所2.Top = 0.5409449!
        Me.txt調書証明団体住所2.Width = 2.889583!
        '
        'txt発信番号
        '
        Me.txt発信番号.CanGrow = False
        Me.txt発信番号.DataField = "[@発信番号]"
        Me.txt発信番号.Height = 0.1583333!
        Me.txt発信番号.Left = 3.828347!
        Me.txt発信番号.Name = "txt発信番号"
        Me.txt発信番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt発信番号.SummaryGroup = "_セクション11_セクション13"
        Me.txt発信番号.Text = "[@発信番号]"
        Me.txt発信番号.Top = 0.107874!
        Me.txt発信番号.Width = 2.85!
        '
        'txt調書証明団体郵便番号
        '
        Me.txt調書証明団体郵便番号.CanGrow = False
        Me.txt調書証明団体郵便番号.DataField = "調書証明団体郵便番号"
        Me.txt調書証明団体郵便番号.Height = 0.1583333!
        Me.txt調書証明団体郵便番号.Left = 0.3771654!
        Me.txt調書証明団体郵便番号.Name = "txt調書証明団体郵便番号"
        Me.txt調書証明団体郵便番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体郵便番号.SummaryGroup = "_セクション11_セクション13"
        Me.txt調書証明団体郵便番号.Text = "調書証明団体郵便番号"
        Me.txt調書証明団体郵便番号.Top = 0.107874!
        Me.txt調書証明団体郵便番号.Width = 0.9104167!
        '
        'txt調書証明団体長名
        '
        Me.txt調書証明団体長名.CanGrow = False
        Me.txt調書証明団体長名.DataField = "[@調書証明団体長名]"
        Me.txt調書証明団体長名.Height = 0.1583333!
        Me.txt調書証明団体長名.Left = 0.5740158!
        Me.txt調書証明団体長名.Name = "txt調書証明団体長名"
        Me.txt調書証明団体長名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体長名.SummaryGroup = "_セクション11_セクション13"
        Me.txt調書証明団体長名.Text = "調書証明団体長名    様"
        Me.txt調書証明団体長名.Top = 0.9779528!
        Me.txt調書証明団体長名.Width = 2.889583!
        '
        '受付番号グループフッタ
        '
        Me.受付番号グループフッタ.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.Line19, Me.txt退職報償金合計, Me.Label9})
        Me.受付番号グループフッタ.Height = 0.472441!
        Me.受付番号グループフッタ.Name = "受付番号グループフッタ"
        '
        'Shape2
        '
        Me.Shape2.Height = 0.3645833!
        Me.Shape2.Left = 3.918111!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = 9.999999!
        Me.Shape2.Top = 0.07874016!
        Me.Shape2.Width = 1.857759!
        '
        'Line19
        '
        Me.Line19.Height = 0.3622047!
        Me.Line19.Left = 4.709448!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.08267717!
        Me.Line19.Width = 0!
        Me.Line19.X1 = 4.709448!
        Me.Line19.X2 = 4.709448!
        Me.Line19.Y1 = 0.08267717!
        Me.Line19.Y2 = 0.4448819!
        '
        'txt退職報償金合計
        '
        Me.txt退職報償金合計.DataField = "退職報償金合計用"
        Me.txt退職報償金合計.Height = 0.1574803!
        Me.txt退職報償金合計.Left = 4.709448!
        Me.txt退職報償金合計.Name = "txt退職報償金合計"
        Me.txt退職報償金合計.OutputFormat = resources.GetString("txt退職報償金合計.OutputFormat")
        Me.txt退職報償金合計.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: right"
        Me.txt退職報償金合計.SummaryGroup = "受付番号グループヘッダ"
        Me.txt退職報償金合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txt退職報償金合計.Text = "退職報償金合計"
        Me.txt退職報償金合計.Top = 0.2362205!
        Me.txt退職報償金合計.Width = 0.9881889!
        '
        'Label9
        '
        Me.Label9.Height = 0.1456693!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.953543!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label9.Text = "合　計"
        Me.Label9.Top = 0.2362205!
        Me.Label9.Width = 0.7125986!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.TextBox1})
        Me.GroupHeader2.DataField = "受付番号"
        Me.GroupHeader2.Height = 0.5944882!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'Label1
        '
        Me.Label1.Height = 0.1968504!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.1897638!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ 明朝; font-size: 12pt; text-align: center"
        Me.Label1.Text = "退職報償金支給決定一覧"
        Me.Label1.Top = 0.0976378!
        Me.Label1.Width = 6.728347!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "調書証明団体名"
        Me.TextBox1.Height = 0.1377953!
        Me.TextBox1.Left = 3.670079!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: right; ddo-char-set: 128"
        Me.TextBox1.Text = "調書証明団体名"
        Me.TextBox1.Top = 0.3732284!
        Me.TextBox1.Width = 3.244094!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0.0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7})
        Me.GroupHeader3.Height = 0.2825349!
        Me.GroupHeader3.Name = "GroupHeader3"
        Me.GroupHeader3.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'Line1
        '
        Me.Line1.AnchorBottom = True
        Me.Line1.Height = 0.2755905!
        Me.Line1.Left = 0.1125984!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Width = 0!
        Me.Line1.X1 = 0.1125984!
        Me.Line1.X2 = 0.1125984!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0.2755905!
        '
        'Line2
        '
        Me.Line2.AnchorBottom = True
        Me.Line2.Height = 0.2755906!
        Me.Line2.Left = 1.935434!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0!
        Me.Line2.Width = 0!
        Me.Line2.X1 = 1.935434!
        Me.Line2.X2 = 1.935434!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0.2755906!
        '
        'Line3
        '
        Me.Line3.AnchorBottom = True
        Me.Line3.Height = 0.2755906!
        Me.Line3.Left = 3.041733!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 0!
        Me.Line3.X1 = 3.041733!
        Me.Line3.X2 = 3.041733!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0.2755906!
        '
        'Line4
        '
        Me.Line4.AnchorBottom = True
        Me.Line4.Height = 0.2755905!
        Me.Line4.Left = 3.911812!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 3.911812!
        Me.Line4.X2 = 3.911812!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0.2755905!
        '
        'Line5
        '
        Me.Line5.AnchorBottom = True
        Me.Line5.Height = 0.2755907!
        Me.Line5.Left = 4.703149!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0!
        Me.Line5.Width = 0!
        Me.Line5.X1 = 4.703149!
        Me.Line5.X2 = 4.703149!
        Me.Line5.Y1 = 0!
        Me.Line5.Y2 = 0.2755907!
        '
        'Line6
        '
        Me.Line6.AnchorBottom = True
        Me.Line6.Height = 0.2755906!
        Me.Line6.Left = 5.774016!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0!
        Me.Line6.Width = 0!
        Me.Line6.X1 = 5.774016!
        Me.Line6.X2 = 5.774016!
        Me.Line6.Y1 = 0!
        Me.Line6.Y2 = 0.2755906!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Height = 0.2755906!
        Me.Line7.Left = 6.998425!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0!
        Me.Line7.Width = 0!
        Me.Line7.X1 = 6.998425!
        Me.Line7.X2 = 6.998425!
        Me.Line7.Y1 = 0!
        Me.Line7.Y2 = 0.2755906!
        '
        'Line8
        '
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 0.1102362!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0!
        Me.Line8.Width = 6.893701!
        Me.Line8.X1 = 0.1102362!
        Me.Line8.X2 = 7.003937!
        Me.Line8.Y1 = 0!
        Me.Line8.Y2 = 0!
        '
        'Line9
        '
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 0.1141733!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.2661417!
        Me.Line9.Width = 6.885827!
        Me.Line9.X1 = 0.1141733!
        Me.Line9.X2 = 7.0!
        Me.Line9.Y1 = 0.2661417!
        Me.Line9.Y2 = 0.2661417!
        '
        'Label2
        '
        Me.Label2.Height = 0.1456693!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.1913386!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label2.Text = "退職者名"
        Me.Label2.Top = 0.07874014!
        Me.Label2.Width = 1.661417!
        '
        'Label3
        '
        Me.Label3.Height = 0.1456693!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.962993!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label3.Text = "退職年月日"
        Me.Label3.Top = 0.07874014!
        Me.Label3.Width = 1.027559!
        '
        'Label4
        '
        Me.Label4.Height = 0.1456693!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.081103!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label4.Text = "支給基礎階級"
        Me.Label4.Top = 0.07874014!
        Me.Label4.Width = 0.7913389!
        '
        'Label5
        '
        Me.Label5.Height = 0.1456693!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.951181!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label5.Text = "勤務年数"
        Me.Label5.Top = 0.07874014!
        Me.Label5.Width = 0.7125986!
        '
        'Label6
        '
        Me.Label6.Height = 0.1456693!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.703149!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label6.Text = "退職報償金支給額"
        Me.Label6.Top = 0.07874014!
        Me.Label6.Width = 1.066929!
        '
        'Label7
        '
        Me.Label7.Height = 0.1456693!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.777953!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: ＭＳ 明朝; font-size: 9pt; text-align: center; ddo-char-set: 1"
        Me.Label7.Text = "支給日"
        Me.Label7.Top = 0.07874014!
        Me.Label7.Width = 1.188976!
        '
        'GroupFooter3
        '
        Me.GroupFooter3.Height = 0.0!
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'R_支給決定通知書_団体
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.受付番号グループヘッダ)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.GroupHeader3)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter3)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.受付番号グループフッタ)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color" &
            ": Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給基礎階級, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職報償金, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt振込日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt組合名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt組合管理者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt発信日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt発信番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体長名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職報償金合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents 受付番号グループヘッダ As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents 受付番号グループフッタ As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents txt組合名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt組合管理者名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt発信日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体住所1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体住所2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt発信番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体郵便番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体長名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader3 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter3 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt退職年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt支給基礎階級 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt勤務年数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt退職報償金 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt振込日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt退職報償金合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
