<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class R_請求書組合
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_請求書組合))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.テキスト1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.線2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt請求年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.ボックス2 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.txt請求金額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt所在地2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt証明年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト17 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.線5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt所在地1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt調書証明団体コード = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt責任者氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト11 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト22 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt請求人数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト25 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト19 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt請求団体コード = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt名称 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt責任者役職 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト16 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt差額請求 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.線8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.テキスト24 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.線11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト39 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt役職名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.ボックス1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト21 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト23 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.線7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.線10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.テキスト15 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.線6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.テキスト12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.ボックス3 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.ボックス14 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト37 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス10 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.ボックス13 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト38 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト32 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス6 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト26 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト36 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス9 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.ボックス4 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト33 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト30 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt請求書番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.テキスト29 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス11 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.ボックス5 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト35 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト28 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト31 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.テキスト34 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス8 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.テキスト27 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ボックス7 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.txt印刷日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.ボックス12 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.txtバージョン = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        CType(Me.テキスト1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求金額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt所在地2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt証明年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt所在地1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt調書証明団体コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt責任者氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求人数合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求団体コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt責任者役職, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差額請求, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt役職名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求書番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.テキスト27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtバージョン, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.テキスト1, Me.テキスト2})
        Me.PageHeader.Height = 0.8228346!
        Me.PageHeader.Name = "PageHeader"
        '
        'テキスト1
        '
        Me.テキスト1.Height = 0.1614173!
        Me.テキスト1.HyperLink = Nothing
        Me.テキスト1.Left = 0.08188977!
        Me.テキスト1.Name = "テキスト1"
        Me.テキスト1.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.テキスト1.Text = "別記様式第2号（システム用）"
        Me.テキスト1.Top = 0!
        Me.テキスト1.Width = 2.583333!
        '
        'テキスト2
        '
        Me.テキスト2.Height = 0.2519685!
        Me.テキスト2.HyperLink = Nothing
        Me.テキスト2.Left = 0.08188977!
        Me.テキスト2.Name = "テキスト2"
        Me.テキスト2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 16pt; font-weight: bold; text-al" & _
            "ign: center"
        Me.テキスト2.Text = "退 職 報 償 金 支 払 請 求 書"
        Me.テキスト2.Top = 0.3228347!
        Me.テキスト2.Width = 6.665355!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape1, Me.線2, Me.txt請求年月日, Me.ボックス2, Me.txt請求金額合計, Me.txt所在地2, Me.txt証明年月日, Me.テキスト13, Me.テキスト14, Me.テキスト17, Me.線5, Me.txt所在地1, Me.txt調書証明団体コード, Me.テキスト9, Me.txt責任者氏名, Me.テキスト11, Me.テキスト22, Me.txt請求人数合計, Me.テキスト25, Me.テキスト7, Me.テキスト19, Me.txt請求団体コード, Me.txt名称, Me.txt責任者役職, Me.テキスト16, Me.テキスト6, Me.txt差額請求, Me.テキスト8, Me.テキスト10, Me.テキスト4, Me.線8, Me.テキスト24, Me.線11, Me.txt氏名, Me.テキスト39, Me.txt役職名, Me.ボックス1, Me.テキスト21, Me.テキスト18, Me.テキスト23, Me.線7, Me.線10, Me.テキスト15, Me.テキスト20, Me.線6, Me.テキスト12, Me.テキスト3, Me.テキスト5})
        Me.Detail.Height = 6.255906!
        Me.Detail.Name = "Detail"
        '
        'Shape1
        '
        Me.Shape1.Height = 6.169291!
        Me.Shape1.Left = 0.08267716!
        Me.Shape1.LineWeight = 2.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.08267716!
        Me.Shape1.Width = 6.681102!
        '
        '線2
        '
        Me.線2.Height = 0.0!
        Me.線2.Left = 0.08267716!
        Me.線2.LineWeight = 2.0!
        Me.線2.Name = "線2"
        Me.線2.Top = 0.5818898!
        Me.線2.Width = 6.676116!
        Me.線2.X1 = 0.08267716!
        Me.線2.X2 = 6.758793!
        Me.線2.Y1 = 0.5818898!
        Me.線2.Y2 = 0.5818898!
        '
        'txt請求年月日
        '
        Me.txt請求年月日.CanGrow = False
        Me.txt請求年月日.DataField = "請求年月日"
        Me.txt請求年月日.Height = 0.1614173!
        Me.txt請求年月日.Left = 5.508662!
        Me.txt請求年月日.Name = "txt請求年月日"
        Me.txt請求年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求年月日.Text = "請求年月日"
        Me.txt請求年月日.Top = 0.2696851!
        Me.txt請求年月日.Width = 1.208661!
        '
        'ボックス2
        '
        Me.ボックス2.Height = 0.2083333!
        Me.ボックス2.Left = 5.883793!
        Me.ボックス2.LineWeight = 0.0!
        Me.ボックス2.Name = "ボックス2"
        Me.ボックス2.RoundingRadius = 9.999999!
        Me.ボックス2.Top = 5.290223!
        Me.ボックス2.Width = 0.2083333!
        '
        'txt請求金額合計
        '
        Me.txt請求金額合計.CanGrow = False
        Me.txt請求金額合計.DataField = "請求金額合計"
        Me.txt請求金額合計.Height = 0.1614173!
        Me.txt請求金額合計.Left = 2.435827!
        Me.txt請求金額合計.Name = "txt請求金額合計"
        Me.txt請求金額合計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求金額合計.Text = "請求金額合計"
        Me.txt請求金額合計.Top = 5.977953!
        Me.txt請求金額合計.Width = 0.75!
        '
        'txt所在地2
        '
        Me.txt所在地2.CanGrow = False
        Me.txt所在地2.DataField = "所在地2"
        Me.txt所在地2.Height = 0.1614173!
        Me.txt所在地2.Left = 2.58189!
        Me.txt所在地2.Name = "txt所在地2"
        Me.txt所在地2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt所在地2.Text = "所在地2"
        Me.txt所在地2.Top = 4.561418!
        Me.txt所在地2.Width = 4.083333!
        '
        'txt証明年月日
        '
        Me.txt証明年月日.CanGrow = False
        Me.txt証明年月日.DataField = "証明年月日"
        Me.txt証明年月日.Height = 0.1614173!
        Me.txt証明年月日.Left = 5.498425!
        Me.txt証明年月日.Name = "txt証明年月日"
        Me.txt証明年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt証明年月日.Text = "証明年月日"
        Me.txt証明年月日.Top = 3.269685!
        Me.txt証明年月日.Width = 1.208333!
        '
        'テキスト13
        '
        Me.テキスト13.Height = 0.1614173!
        Me.テキスト13.HyperLink = Nothing
        Me.テキスト13.Left = 1.925591!
        Me.テキスト13.Name = "テキスト13"
        Me.テキスト13.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.テキスト13.Text = "："
        Me.テキスト13.Top = 3.279922!
        Me.テキスト13.Width = 0.1666667!
        '
        'テキスト14
        '
        Me.テキスト14.Height = 0.1614173!
        Me.テキスト14.HyperLink = Nothing
        Me.テキスト14.Left = 4.592126!
        Me.テキスト14.Name = "テキスト14"
        Me.テキスト14.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.テキスト14.Text = "証明年月日："
        Me.テキスト14.Top = 3.269685!
        Me.テキスト14.Width = 0.9166667!
        '
        'テキスト17
        '
        Me.テキスト17.Height = 0.5!
        Me.テキスト17.HyperLink = Nothing
        Me.テキスト17.Left = 0.7484252!
        Me.テキスト17.Name = "テキスト17"
        Me.テキスト17.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト17.Text = "市町村又は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "消防機関の"
        Me.テキスト17.Top = 4.644488!
        Me.テキスト17.Width = 0.9583333!
        '
        '線5
        '
        Me.線5.Height = 0.0!
        Me.線5.Left = 0.08267716!
        Me.線5.LineWeight = 2.0!
        Me.線5.Name = "線5"
        Me.線5.Top = 3.08189!
        Me.線5.Width = 6.676116!
        Me.線5.X1 = 0.08267716!
        Me.線5.X2 = 6.758793!
        Me.線5.Y1 = 3.08189!
        Me.線5.Y2 = 3.08189!
        '
        'txt所在地1
        '
        Me.txt所在地1.CanGrow = False
        Me.txt所在地1.DataField = "所在地1"
        Me.txt所在地1.Height = 0.1614173!
        Me.txt所在地1.Left = 2.58189!
        Me.txt所在地1.Name = "txt所在地1"
        Me.txt所在地1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt所在地1.Text = "所在地1"
        Me.txt所在地1.Top = 4.311418!
        Me.txt所在地1.Width = 4.083333!
        '
        'txt調書証明団体コード
        '
        Me.txt調書証明団体コード.CanGrow = False
        Me.txt調書証明団体コード.DataField = "調書証明団体コード"
        Me.txt調書証明団体コード.Height = 0.1614173!
        Me.txt調書証明団体コード.Left = 2.08189!
        Me.txt調書証明団体コード.Name = "txt調書証明団体コード"
        Me.txt調書証明団体コード.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt調書証明団体コード.Text = "調書証明団体コード"
        Me.txt調書証明団体コード.Top = 3.269685!
        Me.txt調書証明団体コード.Width = 1.333333!
        '
        'テキスト9
        '
        Me.テキスト9.Height = 0.1614173!
        Me.テキスト9.HyperLink = Nothing
        Me.テキスト9.Left = 5.84252!
        Me.テキスト9.Name = "テキスト9"
        Me.テキスト9.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト9.Text = "印"
        Me.テキスト9.Top = 2.066929!
        Me.テキスト9.Width = 0.2916667!
        '
        'txt責任者氏名
        '
        Me.txt責任者氏名.CanGrow = False
        Me.txt責任者氏名.DataField = "責任者氏名"
        Me.txt責任者氏名.Height = 0.1614173!
        Me.txt責任者氏名.Left = 2.592126!
        Me.txt責任者氏名.Name = "txt責任者氏名"
        Me.txt責任者氏名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt責任者氏名.Text = "責任者氏名"
        Me.txt責任者氏名.Top = 5.311418!
        Me.txt責任者氏名.Width = 3.25!
        '
        'テキスト11
        '
        Me.テキスト11.Height = 2.333333!
        Me.テキスト11.HyperLink = Nothing
        Me.テキスト11.Left = 0.1692913!
        Me.テキスト11.Name = "テキスト11"
        Me.テキスト11.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト11.Text = "市" & Global.Microsoft.VisualBasic.ChrW(10) & "町" & Global.Microsoft.VisualBasic.ChrW(10) & "村" & Global.Microsoft.VisualBasic.ChrW(10) & "長" & Global.Microsoft.VisualBasic.ChrW(10) & "又" & Global.Microsoft.VisualBasic.ChrW(10) & "は" & Global.Microsoft.VisualBasic.ChrW(10) & "消" & Global.Microsoft.VisualBasic.ChrW(10) & "防" & Global.Microsoft.VisualBasic.ChrW(10) & "機" & Global.Microsoft.VisualBasic.ChrW(10) & "関" & Global.Microsoft.VisualBasic.ChrW(10) & "の" & Global.Microsoft.VisualBasic.ChrW(10) & "長" & Global.Microsoft.VisualBasic.ChrW(10) & "の" & Global.Microsoft.VisualBasic.ChrW(10) & "証" & Global.Microsoft.VisualBasic.ChrW(10) & "明"
        Me.テキスト11.Top = 3.444882!
        Me.テキスト11.Width = 0.1666667!
        '
        'テキスト22
        '
        Me.テキスト22.Height = 0.1614173!
        Me.テキスト22.HyperLink = Nothing
        Me.テキスト22.Left = 3.58189!
        Me.テキスト22.Name = "テキスト22"
        Me.テキスト22.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト22.Text = "（"
        Me.テキスト22.Top = 5.977953!
        Me.テキスト22.Width = 0.1666667!
        '
        'txt請求人数合計
        '
        Me.txt請求人数合計.CanGrow = False
        Me.txt請求人数合計.DataField = "請求人数合計"
        Me.txt請求人数合計.Height = 0.1614173!
        Me.txt請求人数合計.Left = 3.768898!
        Me.txt請求人数合計.Name = "txt請求人数合計"
        Me.txt請求人数合計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求人数合計.Text = "請求人数合計"
        Me.txt請求人数合計.Top = 5.977953!
        Me.txt請求人数合計.Width = 0.4201389!
        '
        'テキスト25
        '
        Me.テキスト25.Height = 0.1614173!
        Me.テキスト25.HyperLink = Nothing
        Me.テキスト25.Left = 2.759055!
        Me.テキスト25.Name = "テキスト25"
        Me.テキスト25.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト25.Text = "様"
        Me.テキスト25.Top = 1.509055!
        Me.テキスト25.Width = 0.3333333!
        '
        'テキスト7
        '
        Me.テキスト7.Height = 0.1614173!
        Me.テキスト7.HyperLink = Nothing
        Me.テキスト7.Left = 5.821654!
        Me.テキスト7.Name = "テキスト7"
        Me.テキスト7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト7.Text = "号"
        Me.テキスト7.Top = 0.8944883!
        Me.テキスト7.Width = 0.3333333!
        '
        'テキスト19
        '
        Me.テキスト19.Height = 0.1614173!
        Me.テキスト19.HyperLink = Nothing
        Me.テキスト19.Left = 1.748425!
        Me.テキスト19.Name = "テキスト19"
        Me.テキスト19.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト19.Text = "責任者氏名"
        Me.テキスト19.Top = 5.061418!
        Me.テキスト19.Width = 0.8333333!
        '
        'txt請求団体コード
        '
        Me.txt請求団体コード.CanGrow = False
        Me.txt請求団体コード.DataField = "請求団体コード"
        Me.txt請求団体コード.Height = 0.1614173!
        Me.txt請求団体コード.Left = 2.092126!
        Me.txt請求団体コード.Name = "txt請求団体コード"
        Me.txt請求団体コード.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求団体コード.Text = "請求団体コード"
        Me.txt請求団体コード.Top = 0.2696851!
        Me.txt請求団体コード.Visible = False
        Me.txt請求団体コード.Width = 1.25!
        '
        'txt名称
        '
        Me.txt名称.CanGrow = False
        Me.txt名称.DataField = "名称"
        Me.txt名称.Height = 0.1614173!
        Me.txt名称.Left = 2.58189!
        Me.txt名称.Name = "txt名称"
        Me.txt名称.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt名称.Text = "名称"
        Me.txt名称.Top = 4.811418!
        Me.txt名称.Width = 4.083333!
        '
        'txt責任者役職
        '
        Me.txt責任者役職.CanGrow = False
        Me.txt責任者役職.DataField = "責任者役職"
        Me.txt責任者役職.Height = 0.1614173!
        Me.txt責任者役職.Left = 2.58189!
        Me.txt責任者役職.Name = "txt責任者役職"
        Me.txt責任者役職.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt責任者役職.Text = "責任者役職"
        Me.txt責任者役職.Top = 5.061418!
        Me.txt責任者役職.Width = 4.083333!
        '
        'テキスト16
        '
        Me.テキスト16.Height = 0.1614173!
        Me.テキスト16.HyperLink = Nothing
        Me.テキスト16.Left = 1.748425!
        Me.テキスト16.Name = "テキスト16"
        Me.テキスト16.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト16.Text = "所在地"
        Me.テキスト16.Top = 4.311418!
        Me.テキスト16.Width = 0.7083333!
        '
        'テキスト6
        '
        Me.テキスト6.Height = 0.1614173!
        Me.テキスト6.HyperLink = Nothing
        Me.テキスト6.Left = 4.738189!
        Me.テキスト6.Name = "テキスト6"
        Me.テキスト6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト6.Text = "第"
        Me.テキスト6.Top = 0.8944883!
        Me.テキスト6.Width = 0.4166667!
        '
        'txt差額請求
        '
        Me.txt差額請求.CanGrow = False
        Me.txt差額請求.DataField = "差額請求"
        Me.txt差額請求.Height = 0.1614173!
        Me.txt差額請求.Left = 5.665355!
        Me.txt差額請求.Name = "txt差額請求"
        Me.txt差額請求.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt差額請求.Text = "[差額請求]"
        Me.txt差額請求.Top = 5.977953!
        Me.txt差額請求.Width = 0.8402778!
        '
        'テキスト8
        '
        Me.テキスト8.Height = 0.1614173!
        Me.テキスト8.HyperLink = Nothing
        Me.テキスト8.Left = 0.7173229!
        Me.テキスト8.Name = "テキスト8"
        Me.テキスト8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト8.Text = "消防団員等公務災害補償等共済基金理事長　様"
        Me.テキスト8.Top = 0.9259843!
        Me.テキスト8.Visible = False
        Me.テキスト8.Width = 3.520833!
        '
        'テキスト10
        '
        Me.テキスト10.Height = 0.1614173!
        Me.テキスト10.HyperLink = Nothing
        Me.テキスト10.Left = 0.7484252!
        Me.テキスト10.Name = "テキスト10"
        Me.テキスト10.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト10.Text = "別添個人別調書のとおり退職報償金の支払を請求します。"
        Me.テキスト10.Top = 2.561418!
        Me.テキスト10.Width = 5.333333!
        '
        'テキスト4
        '
        Me.テキスト4.Height = 0.1614173!
        Me.テキスト4.HyperLink = Nothing
        Me.テキスト4.Left = 4.592126!
        Me.テキスト4.Name = "テキスト4"
        Me.テキスト4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.テキスト4.Text = "請求年月日："
        Me.テキスト4.Top = 0.2696851!
        Me.テキスト4.Width = 0.9173228!
        '
        '線8
        '
        Me.線8.Height = 0.0!
        Me.線8.Left = 0.08267716!
        Me.線8.LineWeight = 2.0!
        Me.線8.Name = "線8"
        Me.線8.Top = 5.83189!
        Me.線8.Width = 6.676116!
        Me.線8.X1 = 0.08267716!
        Me.線8.X2 = 6.758793!
        Me.線8.Y1 = 5.83189!
        Me.線8.Y2 = 5.83189!
        '
        'テキスト24
        '
        Me.テキスト24.Height = 0.1614173!
        Me.テキスト24.HyperLink = Nothing
        Me.テキスト24.Left = 5.84252!
        Me.テキスト24.Name = "テキスト24"
        Me.テキスト24.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト24.Text = "印"
        Me.テキスト24.Top = 5.318898!
        Me.テキスト24.Width = 0.2916667!
        '
        '線11
        '
        Me.線11.Height = 0.0!
        Me.線11.Left = 0.9254593!
        Me.線11.LineWeight = 0.0!
        Me.線11.Name = "線11"
        Me.線11.Top = 2.33189!
        Me.線11.Width = 4.833333!
        Me.線11.X1 = 0.9254593!
        Me.線11.X2 = 5.758793!
        Me.線11.Y1 = 2.33189!
        Me.線11.Y2 = 2.33189!
        '
        'txt氏名
        '
        Me.txt氏名.CanGrow = False
        Me.txt氏名.DataField = "氏名"
        Me.txt氏名.Height = 0.1614173!
        Me.txt氏名.Left = 0.6440945!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt氏名.Text = "氏名"
        Me.txt氏名.Top = 1.509055!
        Me.txt氏名.Width = 2.010417!
        '
        'テキスト39
        '
        Me.テキスト39.Height = 0.1614173!
        Me.テキスト39.HyperLink = Nothing
        Me.テキスト39.Left = 0.9153544!
        Me.テキスト39.Name = "テキスト39"
        Me.テキスト39.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: left"
        Me.テキスト39.Text = "（請求団体名及び請求者名）"
        Me.テキスト39.Top = 1.894488!
        Me.テキスト39.Width = 2.083333!
        '
        'txt役職名
        '
        Me.txt役職名.CanGrow = False
        Me.txt役職名.DataField = "役職名"
        Me.txt役職名.Height = 0.1614173!
        Me.txt役職名.Left = 0.6862205!
        Me.txt役職名.Name = "txt役職名"
        Me.txt役職名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt役職名.Text = "役職名"
        Me.txt役職名.Top = 1.238189!
        Me.txt役職名.Width = 5.875!
        '
        'ボックス1
        '
        Me.ボックス1.Height = 0.2083333!
        Me.ボックス1.Left = 5.883793!
        Me.ボックス1.LineWeight = 0.0!
        Me.ボックス1.Name = "ボックス1"
        Me.ボックス1.RoundingRadius = 9.999999!
        Me.ボックス1.Top = 2.040223!
        Me.ボックス1.Width = 0.2083333!
        '
        'テキスト21
        '
        Me.テキスト21.Height = 0.1614173!
        Me.テキスト21.HyperLink = Nothing
        Me.テキスト21.Left = 3.165354!
        Me.テキスト21.Name = "テキスト21"
        Me.テキスト21.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト21.Text = "千円"
        Me.テキスト21.Top = 5.977953!
        Me.テキスト21.Width = 0.4166667!
        '
        'テキスト18
        '
        Me.テキスト18.Height = 0.1614173!
        Me.テキスト18.HyperLink = Nothing
        Me.テキスト18.Left = 1.748425!
        Me.テキスト18.Name = "テキスト18"
        Me.テキスト18.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト18.Text = "名称"
        Me.テキスト18.Top = 4.811418!
        Me.テキスト18.Width = 0.5!
        '
        'テキスト23
        '
        Me.テキスト23.Height = 0.1614173!
        Me.テキスト23.HyperLink = Nothing
        Me.テキスト23.Left = 4.165355!
        Me.テキスト23.Name = "テキスト23"
        Me.テキスト23.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト23.Text = "名分）"
        Me.テキスト23.Top = 5.977953!
        Me.テキスト23.Width = 0.5!
        '
        '線7
        '
        Me.線7.Height = 0.0!
        Me.線7.Left = 0.4254593!
        Me.線7.LineWeight = 2.0!
        Me.線7.Name = "線7"
        Me.線7.Top = 3.58189!
        Me.線7.Width = 6.333333!
        Me.線7.X1 = 0.4254593!
        Me.線7.X2 = 6.758793!
        Me.線7.Y1 = 3.58189!
        Me.線7.Y2 = 3.58189!
        '
        '線10
        '
        Me.線10.Height = 0.416667!
        Me.線10.Left = 5.425459!
        Me.線10.LineWeight = 2.0!
        Me.線10.Name = "線10"
        Me.線10.Top = 5.83189!
        Me.線10.Width = 0.0!
        Me.線10.X1 = 5.425459!
        Me.線10.X2 = 5.425459!
        Me.線10.Y1 = 5.83189!
        Me.線10.Y2 = 6.248557!
        '
        'テキスト15
        '
        Me.テキスト15.Height = 0.1614173!
        Me.テキスト15.HyperLink = Nothing
        Me.テキスト15.Left = 0.7484252!
        Me.テキスト15.Name = "テキスト15"
        Me.テキスト15.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト15.Text = "別添個人別調書の記載事項は、事実と相違ないことを証明します。"
        Me.テキスト15.Top = 3.811418!
        Me.テキスト15.Width = 5.333333!
        '
        'テキスト20
        '
        Me.テキスト20.Height = 0.1614173!
        Me.テキスト20.HyperLink = Nothing
        Me.テキスト20.Left = 0.592126!
        Me.テキスト20.Name = "テキスト20"
        Me.テキスト20.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.テキスト20.Text = "退職報償金の請求額合計："
        Me.テキスト20.Top = 5.977953!
        Me.テキスト20.Width = 1.833333!
        '
        '線6
        '
        Me.線6.Height = 2.75!
        Me.線6.Left = 0.4254593!
        Me.線6.LineWeight = 2.0!
        Me.線6.Name = "線6"
        Me.線6.Top = 3.08189!
        Me.線6.Width = 0.0!
        Me.線6.X1 = 0.4254593!
        Me.線6.X2 = 0.4254593!
        Me.線6.Y1 = 3.08189!
        Me.線6.Y2 = 5.83189!
        '
        'テキスト12
        '
        Me.テキスト12.Height = 0.3333333!
        Me.テキスト12.HyperLink = Nothing
        Me.テキスト12.Left = 0.4984252!
        Me.テキスト12.Name = "テキスト12"
        Me.テキスト12.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト12.Text = "地方公共団体コード" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（調書証明団体）"
        Me.テキスト12.Top = 3.186221!
        Me.テキスト12.Width = 1.5!
        '
        'テキスト3
        '
        Me.テキスト3.Height = 0.3333333!
        Me.テキスト3.HyperLink = Nothing
        Me.テキスト3.Left = 0.4984252!
        Me.テキスト3.Name = "テキスト3"
        Me.テキスト3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト3.Text = "地方公共団体コード" & Global.Microsoft.VisualBasic.ChrW(10) & "（請求団体）"
        Me.テキスト3.Top = 0.1862205!
        Me.テキスト3.Width = 1.5!
        '
        'テキスト5
        '
        Me.テキスト5.Height = 0.1614173!
        Me.テキスト5.HyperLink = Nothing
        Me.テキスト5.Left = 1.925591!
        Me.テキスト5.Name = "テキスト5"
        Me.テキスト5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.テキスト5.Text = "："
        Me.テキスト5.Top = 0.2696851!
        Me.テキスト5.Width = 0.1666666!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ボックス3, Me.ボックス14, Me.テキスト37, Me.ボックス10, Me.ボックス13, Me.テキスト38, Me.テキスト32, Me.ボックス6, Me.テキスト26, Me.テキスト36, Me.ボックス9, Me.ボックス4, Me.テキスト33, Me.テキスト30, Me.txt請求書番号, Me.テキスト29, Me.ボックス11, Me.ボックス5, Me.テキスト35, Me.テキスト28, Me.テキスト31, Me.テキスト34, Me.ボックス8, Me.テキスト27, Me.ボックス7, Me.txt印刷日, Me.ボックス12, Me.txtバージョン})
        Me.PageFooter.Height = 2.988189!
        Me.PageFooter.Name = "PageFooter"
        '
        'ボックス3
        '
        Me.ボックス3.Height = 2.083333!
        Me.ボックス3.Left = 0.08202171!
        Me.ボックス3.LineWeight = 2.0!
        Me.ボックス3.Name = "ボックス3"
        Me.ボックス3.RoundingRadius = 9.999999!
        Me.ボックス3.Top = 0.1640418!
        Me.ボックス3.Width = 3.25!
        '
        'ボックス14
        '
        Me.ボックス14.Height = 0.9166667!
        Me.ボックス14.Left = 4.415355!
        Me.ボックス14.LineWeight = 2.0!
        Me.ボックス14.Name = "ボックス14"
        Me.ボックス14.RoundingRadius = 9.999999!
        Me.ボックス14.Top = 1.330709!
        Me.ボックス14.Width = 2.333333!
        '
        'テキスト37
        '
        Me.テキスト37.Height = 0.1614173!
        Me.テキスト37.HyperLink = Nothing
        Me.テキスト37.Left = 0.08188977!
        Me.テキスト37.Name = "テキスト37"
        Me.テキスト37.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.テキスト37.Text = "［注意事項］"
        Me.テキスト37.Top = 2.403543!
        Me.テキスト37.Width = 1.0!
        '
        'ボックス10
        '
        Me.ボックス10.Height = 0.2083333!
        Me.ボックス10.Left = 6.457022!
        Me.ボックス10.LineWeight = 0.0!
        Me.ボックス10.Name = "ボックス10"
        Me.ボックス10.RoundingRadius = 9.999999!
        Me.ボックス10.Top = 1.747375!
        Me.ボックス10.Width = 0.1770833!
        '
        'ボックス13
        '
        Me.ボックス13.Height = 0.2083333!
        Me.ボックス13.Left = 6.457022!
        Me.ボックス13.LineWeight = 0.0!
        Me.ボックス13.Name = "ボックス13"
        Me.ボックス13.RoundingRadius = 9.999999!
        Me.ボックス13.Top = 1.997375!
        Me.ボックス13.Width = 0.1770833!
        '
        'テキスト38
        '
        Me.テキスト38.Height = 0.40625!
        Me.テキスト38.HyperLink = Nothing
        Me.テキスト38.Left = 0.08188977!
        Me.テキスト38.Name = "テキスト38"
        Me.テキスト38.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.テキスト38.Text = "・「新退職報償金システム」により作成されたフロッピーディスク又は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　ＣＤ－ＲＯＭを添付すること。"
        Me.テキスト38.Top = 2.570473!
        Me.テキスト38.Width = 4.958333!
        '
        'テキスト32
        '
        Me.テキスト32.Height = 0.1614173!
        Me.テキスト32.HyperLink = Nothing
        Me.テキスト32.Left = 5.321654!
        Me.テキスト32.Name = "テキスト32"
        Me.テキスト32.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト32.Text = "起案者"
        Me.テキスト32.Top = 1.768504!
        Me.テキスト32.Width = 0.5138889!
        '
        'ボックス6
        '
        Me.ボックス6.Height = 0.2083333!
        Me.ボックス6.Left = 6.165355!
        Me.ボックス6.LineWeight = 0.0!
        Me.ボックス6.Name = "ボックス6"
        Me.ボックス6.RoundingRadius = 9.999999!
        Me.ボックス6.Top = 1.497375!
        Me.ボックス6.Width = 0.1770833!
        '
        'テキスト26
        '
        Me.テキスト26.Height = 0.1614173!
        Me.テキスト26.HyperLink = Nothing
        Me.テキスト26.Left = 0.1133858!
        Me.テキスト26.Name = "テキスト26"
        Me.テキスト26.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト26.Text = "基金受付印欄"
        Me.テキスト26.Top = 0.1952756!
        Me.テキスト26.Width = 0.9444444!
        '
        'テキスト36
        '
        Me.テキスト36.Height = 0.1614173!
        Me.テキスト36.HyperLink = Nothing
        Me.テキスト36.Left = 6.373622!
        Me.テキスト36.Name = "テキスト36"
        Me.テキスト36.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: center"
        Me.テキスト36.Text = "その他"
        Me.テキスト36.Top = 1.361811!
        Me.テキスト36.Width = 0.3333333!
        '
        'ボックス9
        '
        Me.ボックス9.Height = 0.2083333!
        Me.ボックス9.Left = 6.165355!
        Me.ボックス9.LineWeight = 0.0!
        Me.ボックス9.Name = "ボックス9"
        Me.ボックス9.RoundingRadius = 9.999999!
        Me.ボックス9.Top = 1.747375!
        Me.ボックス9.Width = 0.1770833!
        '
        'ボックス4
        '
        Me.ボックス4.Height = 1.041667!
        Me.ボックス4.Left = 3.498689!
        Me.ボックス4.LineWeight = 2.0!
        Me.ボックス4.Name = "ボックス4"
        Me.ボックス4.RoundingRadius = 9.999999!
        Me.ボックス4.Top = 0.1640418!
        Me.ボックス4.Width = 3.25!
        '
        'テキスト33
        '
        Me.テキスト33.Height = 0.1614173!
        Me.テキスト33.HyperLink = Nothing
        Me.テキスト33.Left = 5.321654!
        Me.テキスト33.Name = "テキスト33"
        Me.テキスト33.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト33.Text = "確認者"
        Me.テキスト33.Top = 2.018504!
        Me.テキスト33.Width = 0.5!
        '
        'テキスト30
        '
        Me.テキスト30.Height = 0.1614173!
        Me.テキスト30.HyperLink = Nothing
        Me.テキスト30.Left = 4.470867!
        Me.テキスト30.Name = "テキスト30"
        Me.テキスト30.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.テキスト30.Text = "基金使用欄"
        Me.テキスト30.Top = 1.52874!
        Me.テキスト30.Width = 0.8055556!
        '
        'txt請求書番号
        '
        Me.txt請求書番号.CanGrow = False
        Me.txt請求書番号.DataField = "請求書番号"
        Me.txt請求書番号.Height = 0.1259843!
        Me.txt請求書番号.Left = 6.009056!
        Me.txt請求書番号.Name = "txt請求書番号"
        Me.txt請求書番号.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right"
        Me.txt請求書番号.Text = "請求書番号"
        Me.txt請求書番号.Top = 2.27874!
        Me.txt請求書番号.Width = 0.7362205!
        '
        'テキスト29
        '
        Me.テキスト29.Height = 0.1614173!
        Me.テキスト29.HyperLink = Nothing
        Me.テキスト29.Left = 4.405118!
        Me.テキスト29.Name = "テキスト29"
        Me.テキスト29.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: left"
        Me.テキスト29.Text = "（当欄は記入しないで下さい。）"
        Me.テキスト29.Top = 1.361811!
        Me.テキスト29.Width = 1.319444!
        '
        'ボックス11
        '
        Me.ボックス11.Height = 0.2083333!
        Me.ボックス11.Left = 5.873689!
        Me.ボックス11.LineWeight = 0.0!
        Me.ボックス11.Name = "ボックス11"
        Me.ボックス11.RoundingRadius = 9.999999!
        Me.ボックス11.Top = 1.997375!
        Me.ボックス11.Width = 0.1770833!
        '
        'ボックス5
        '
        Me.ボックス5.Height = 0.2083333!
        Me.ボックス5.Left = 5.873689!
        Me.ボックス5.LineWeight = 0.0!
        Me.ボックス5.Name = "ボックス5"
        Me.ボックス5.RoundingRadius = 9.999999!
        Me.ボックス5.Top = 1.497375!
        Me.ボックス5.Width = 0.1770833!
        '
        'テキスト35
        '
        Me.テキスト35.Height = 0.1614173!
        Me.テキスト35.HyperLink = Nothing
        Me.テキスト35.Left = 6.08189!
        Me.テキスト35.Name = "テキスト35"
        Me.テキスト35.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: center"
        Me.テキスト35.Text = "公印"
        Me.テキスト35.Top = 1.361811!
        Me.テキスト35.Width = 0.3055556!
        '
        'テキスト28
        '
        Me.テキスト28.Height = 0.1614173!
        Me.テキスト28.HyperLink = Nothing
        Me.テキスト28.Left = 3.530315!
        Me.テキスト28.Name = "テキスト28"
        Me.テキスト28.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト28.Text = "備考："
        Me.テキスト28.Top = 0.1952756!
        Me.テキスト28.Width = 0.6944444!
        '
        'テキスト31
        '
        Me.テキスト31.Height = 0.1614173!
        Me.テキスト31.HyperLink = Nothing
        Me.テキスト31.Left = 5.321654!
        Me.テキスト31.Name = "テキスト31"
        Me.テキスト31.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.テキスト31.Text = "受　付"
        Me.テキスト31.Top = 1.518504!
        Me.テキスト31.Width = 0.5!
        '
        'テキスト34
        '
        Me.テキスト34.Height = 0.1614173!
        Me.テキスト34.HyperLink = Nothing
        Me.テキスト34.Left = 5.790552!
        Me.テキスト34.Name = "テキスト34"
        Me.テキスト34.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: center"
        Me.テキスト34.Text = "コード"
        Me.テキスト34.Top = 1.361811!
        Me.テキスト34.Width = 0.3194444!
        '
        'ボックス8
        '
        Me.ボックス8.Height = 0.2083333!
        Me.ボックス8.Left = 5.873689!
        Me.ボックス8.LineWeight = 0.0!
        Me.ボックス8.Name = "ボックス8"
        Me.ボックス8.RoundingRadius = 9.999999!
        Me.ボックス8.Top = 1.747375!
        Me.ボックス8.Width = 0.1770833!
        '
        'テキスト27
        '
        Me.テキスト27.Height = 0.1614173!
        Me.テキスト27.HyperLink = Nothing
        Me.テキスト27.Left = 1.057874!
        Me.テキスト27.Name = "テキスト27"
        Me.テキスト27.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: left"
        Me.テキスト27.Text = "（当欄は記入しないで下さい。）"
        Me.テキスト27.Top = 0.1952756!
        Me.テキスト27.Width = 1.357196!
        '
        'ボックス7
        '
        Me.ボックス7.Height = 0.2083333!
        Me.ボックス7.Left = 6.456826!
        Me.ボックス7.LineWeight = 0.0!
        Me.ボックス7.Name = "ボックス7"
        Me.ボックス7.RoundingRadius = 9.999999!
        Me.ボックス7.Top = 1.497113!
        Me.ボックス7.Width = 0.1770833!
        '
        'txt印刷日
        '
        Me.txt印刷日.CanGrow = False
        Me.txt印刷日.DataField = "印刷日"
        Me.txt印刷日.Height = 0.1614173!
        Me.txt印刷日.Left = 5.06811!
        Me.txt印刷日.Name = "txt印刷日"
        Me.txt印刷日.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right"
        Me.txt印刷日.Text = "印刷日"
        Me.txt印刷日.Top = 2.737008!
        Me.txt印刷日.Width = 1.680556!
        '
        'ボックス12
        '
        Me.ボックス12.Height = 0.2083333!
        Me.ボックス12.Left = 6.165355!
        Me.ボックス12.LineWeight = 0.0!
        Me.ボックス12.Name = "ボックス12"
        Me.ボックス12.RoundingRadius = 9.999999!
        Me.ボックス12.Top = 1.997375!
        Me.ボックス12.Width = 0.1770833!
        '
        'txtバージョン
        '
        Me.txtバージョン.CanGrow = False
        Me.txtバージョン.DataField = "バージョン"
        Me.txtバージョン.Height = 0.1259843!
        Me.txtバージョン.Left = 4.405118!
        Me.txtバージョン.Name = "txtバージョン"
        Me.txtバージョン.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.txtバージョン.Text = "バージョン"
        Me.txtバージョン.Top = 2.27874!
        Me.txtバージョン.Width = 0.9251968!
        '
        'R_請求書組合
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.7874016!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.889764!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" & _
                    "olor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.テキスト1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求金額合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt所在地2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt証明年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt所在地1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt調書証明団体コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt責任者氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求人数合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求団体コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt責任者役職, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差額請求, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt役職名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求書番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtバージョン, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents テキスト1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt請求年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ボックス2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txt請求金額合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt所在地2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt証明年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt所在地1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt調書証明団体コード As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt責任者氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt請求人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt請求団体コード As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt名称 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt責任者役職 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt差額請求 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt役職名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ボックス1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents 線10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents 線6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents テキスト12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt請求書番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents テキスト29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ボックス5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents テキスト34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents テキスト27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ボックス7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txt印刷日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ボックス12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtバージョン As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
End Class
