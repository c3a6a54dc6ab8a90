Partial Public Class R_退職所得受給申告書
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''Designerサポートに必要なメソッドです。コード エディタを使って内容を変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label129.Width = 0.1338583!
        Me.Label130.Height = 0.1181103!
        Me.Label130.HyperLink = Nothing
        Me.Label130.Left = 4.181157!
        Me.Label130.Name = "Label130"
        Me.Label130.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 8pt; text-align: left; ddo-ch" & _
    "ar-set: 1"
        Me.Label130.Text = "ハ"
        Me.Label130.Top = 7.857801!
        Me.Label130.Width = 0.1299212!
        Me.Line27.Height = 0.2780242!
        Me.Line27.Left = 4.136276!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 7.821976!
        Me.Line27.Width = 0.003544331!
        Me.Line27.X1 = 4.136276!
        Me.Line27.X2 = 4.13982!
        Me.Line27.Y1 = 7.821976!
        Me.Line27.Y2 = 8.1!
        Me.Shape6.Height = 0.1299213!
        Me.Shape6.Left = 4.375647!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = 100.0!
        Me.Shape6.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.RoundRect
        Me.Shape6.Top = 7.945204!
        Me.Shape6.Width = 0.1299213!
        Me.Shape7.Height = 0.1299213!
        Me.Shape7.Left = 4.59927!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = 100.0!
        Me.Shape7.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.RoundRect
        Me.Shape7.Top = 7.945204!
        Me.Shape7.Width = 0.1299213!
        Me.Label123.Height = 0.1181102!
        Me.Label123.HyperLink = Nothing
        Me.Label123.Left = 0.9429685!
        Me.Label123.Name = "Label123"
        Me.Label123.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label123.Text = "一般"
        Me.Label123.Top = 8.96607!
        Me.Label123.Width = 0.2755905!
        Me.Label132.Height = 0.2362205!
        Me.Label132.HyperLink = Nothing
        Me.Label132.Left = 0.9461181!
        Me.Label132.Name = "Label132"
        Me.Label132.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label132.Text = "特定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "役員"
        Me.Label132.Top = 9.260166!
        Me.Label132.Width = 0.2755905!
        Me.Line28.Height = 0.7200003!
        Me.Line28.Left = 0.9386378!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 8.834!
        Me.Line28.Width = 0.0003936291!
        Me.Line28.X1 = 0.9386378!
        Me.Line28.X2 = 0.9390314!
        Me.Line28.Y1 = 8.834!
        Me.Line28.Y2 = 9.554!
        Me.Line29.Height = 0.0!
        Me.Line29.Left = 0.787063!
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 9.55426!
        Me.Line29.Width = 6.792937!
        Me.Line29.X1 = 0.787063!
        Me.Line29.X2 = 7.58!
        Me.Line29.Y1 = 9.55426!
        Me.Line29.Y2 = 9.55426!
        Me.Label133.Height = 0.1299213!
        Me.Label133.HyperLink = Nothing
        Me.Label133.Left = 6.088245!
        Me.Label133.Name = "Label133"
        Me.Label133.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label133.Text = "一般"
        Me.Label133.Top = 9.587332!
        Me.Label133.Width = 0.3346457!
        Me.Label134.Height = 0.1299213!
        Me.Label134.HyperLink = Nothing
        Me.Label134.Left = 6.083915!
        Me.Label134.Name = "Label134"
        Me.Label134.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label134.Text = "障害"
        Me.Label134.Top = 9.757015!
        Me.Label134.Width = 0.3346457!
        Me.Label135.Height = 0.1354167!
        Me.Label135.HyperLink = Nothing
        Me.Label135.Left = 1.397299!
        Me.Label135.Name = "Label135"
        Me.Label135.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label135.Text = " ・   ・"
        Me.Label135.Top = 8.969221!
        Me.Label135.Width = 0.49375!
        Me.Label136.Height = 0.1354167!
        Me.Label136.HyperLink = Nothing
        Me.Label136.Left = 1.384307!
        Me.Label136.Name = "Label136"
        Me.Label136.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label136.Text = " ・   ・"
        Me.Label136.Top = 9.684576!
        Me.Label136.Width = 0.49375!
        Me.Line30.Height = 1.330708!
        Me.Line30.Left = 4.619741!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 8.566465!
        Me.Line30.Width = 0.0!
        Me.Line30.X1 = 4.619741!
        Me.Line30.X2 = 4.619741!
        Me.Line30.Y1 = 8.566465!
        Me.Line30.Y2 = 9.897173!
        Me.Label124.Height = 0.1354167!
        Me.Label124.HyperLink = Nothing
        Me.Label124.Left = 5.441!
        Me.Label124.Name = "Label124"
        Me.Label124.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label124.Text = " ・   ・"
        Me.Label124.Top = 8.958984!
        Me.Label124.Width = 0.49375!
        Me.Label131.Height = 0.1354167!
        Me.Label131.HyperLink = Nothing
        Me.Label131.Left = 5.43037!
        Me.Label131.Name = "Label131"
        Me.Label131.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label131.Text = " ・   ・"
        Me.Label131.Top = 9.320795!
        Me.Label131.Width = 0.49375!
        Me.Label137.Height = 0.1354167!
        Me.Label137.HyperLink = Nothing
        Me.Label137.Left = 5.428007!
        Me.Label137.Name = "Label137"
        Me.Label137.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label137.Text = " ・   ・"
        Me.Label137.Top = 9.674337!
        Me.Label137.Width = 0.49375!
        Me.Label138.Height = 0.08611111!
        Me.Label138.HyperLink = Nothing
        Me.Label138.Left = 6.12171!
        Me.Label138.Name = "Label138"
        Me.Label138.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label138.Text = "・"
        Me.Label138.Top = 9.654654!
        Me.Label138.Width = 0.25!
        Me.txt役員勤務年数.CanGrow = False
        Me.txt役員勤務年数.DataField = "役員勤務年数"
        Me.txt役員勤務年数.Height = 0.1299213!
        Me.txt役員勤務年数.Left = 7.326433!
        Me.txt役員勤務年数.Name = "txt役員勤務年数"
        Me.txt役員勤務年数.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.txt役員勤務年数.Text = "役員勤務年数"
        Me.txt役員勤務年数.Top = 3.101504!
        Me.txt役員勤務年数.Width = 0.1833333!
        Me.txt特定期間有.CanGrow = False
        Me.txt特定期間有.DataField = "特定期間有"
        Me.txt特定期間有.Height = 0.1771654!
        Me.txt特定期間有.Left = 5.467!
        Me.txt特定期間有.Name = "txt特定期間有"
        Me.txt特定期間有.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 12pt; text-align: left"
        Me.txt特定期間有.Text = "○"
        Me.txt特定期間有.Top = 2.97!
        Me.txt特定期間有.Width = 0.1771654!
        Me.Line32.Height = 0.0!
        Me.Line32.Left = 4.207!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 1.861!
        Me.Line32.Width = 3.399!
        Me.Line32.X1 = 4.207!
        Me.Line32.X2 = 7.606!
        Me.Line32.Y1 = 1.861!
        Me.Line32.Y2 = 1.861!
        Me.Label140.Height = 0.1354167!
        Me.Label140.HyperLink = Nothing
        Me.Label140.Left = 4.221!
        Me.Label140.Name = "Label140"
        Me.Label140.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: center"
        Me.Label140.Text = "個 人 番 号"
        Me.Label140.Top = 1.677!
        Me.Label140.Width = 0.697!
        Me.Line33.Height = 0.09299994!
        Me.Line33.Left = 5.161!
        Me.Line33.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 1.768!
        Me.Line33.Width = 0.0!
        Me.Line33.X1 = 5.161!
        Me.Line33.X2 = 5.161!
        Me.Line33.Y1 = 1.768!
        Me.Line33.Y2 = 1.861!
        Me.Line34.Height = 0.09299994!
        Me.Line34.Left = 5.383!
        Me.Line34.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 1.768!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 5.383!
        Me.Line34.X2 = 5.383!
        Me.Line34.Y1 = 1.768!
        Me.Line34.Y2 = 1.861!
        Me.Line35.Height = 0.09299994!
        Me.Line35.Left = 5.605!
        Me.Line35.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 1.768!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 5.605!
        Me.Line35.X2 = 5.605!
        Me.Line35.Y1 = 1.768!
        Me.Line35.Y2 = 1.861!
        Me.Line36.Height = 0.173!
        Me.Line36.Left = 5.827!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 1.688!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 5.827!
        Me.Line36.X2 = 5.827!
        Me.Line36.Y1 = 1.688!
        Me.Line36.Y2 = 1.861!
        Me.Line37.Height = 0.09299994!
        Me.Line37.Left = 6.049!
        Me.Line37.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 1.768!
        Me.Line37.Width = 0.0!
        Me.Line37.X1 = 6.049!
        Me.Line37.X2 = 6.049!
        Me.Line37.Y1 = 1.768!
        Me.Line37.Y2 = 1.861!
        Me.Line38.Height = 0.09299994!
        Me.Line38.Left = 6.271!
        Me.Line38.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 1.768!
        Me.Line38.Width = 0.0!
        Me.Line38.X1 = 6.271!
        Me.Line38.X2 = 6.271!
        Me.Line38.Y1 = 1.768!
        Me.Line38.Y2 = 1.861!
        Me.Line39.Height = 0.09299994!
        Me.Line39.Left = 6.493!
        Me.Line39.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 1.768!
        Me.Line39.Width = 0.0!
        Me.Line39.X1 = 6.493!
        Me.Line39.X2 = 6.493!
        Me.Line39.Y1 = 1.768!
        Me.Line39.Y2 = 1.861!
        Me.Line40.Height = 0.173!
        Me.Line40.Left = 6.715!
        Me.Line40.LineWeight = 1.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 1.688!
        Me.Line40.Width = 0.0!
        Me.Line40.X1 = 6.715!
        Me.Line40.X2 = 6.715!
        Me.Line40.Y1 = 1.688!
        Me.Line40.Y2 = 1.861!
        Me.Line41.Height = 0.09299994!
        Me.Line41.Left = 6.937!
        Me.Line41.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 1.768!
        Me.Line41.Width = 0.0!
        Me.Line41.X1 = 6.937!
        Me.Line41.X2 = 6.937!
        Me.Line41.Y1 = 1.768!
        Me.Line41.Y2 = 1.861!
        Me.Line42.Height = 0.09299994!
        Me.Line42.Left = 7.159!
        Me.Line42.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line42.LineWeight = 1.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 1.768!
        Me.Line42.Width = 0.0!
        Me.Line42.X1 = 7.159!
        Me.Line42.X2 = 7.159!
        Me.Line42.Y1 = 1.768!
        Me.Line42.Y2 = 1.861!
        Me.Line43.Height = 0.09299994!
        Me.Line43.Left = 7.381!
        Me.Line43.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line43.LineWeight = 1.0!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 1.768!
        Me.Line43.Width = 0.0!
        Me.Line43.X1 = 7.381!
        Me.Line43.X2 = 7.381!
        Me.Line43.Y1 = 1.768!
        Me.Line43.Y2 = 1.861!
        Me.Line45.Height = 0.09300017!
        Me.Line45.Left = 3.562!
        Me.Line45.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line45.LineWeight = 1.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 2.08!
        Me.Line45.Width = 0.0!
        Me.Line45.X1 = 3.562!
        Me.Line45.X2 = 3.562!
        Me.Line45.Y1 = 2.08!
        Me.Line45.Y2 = 2.173!
        Me.Line46.Height = 0.09300017!
        Me.Line46.Left = 3.368!
        Me.Line46.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 2.08!
        Me.Line46.Width = 0.0!
        Me.Line46.X1 = 3.368!
        Me.Line46.X2 = 3.368!
        Me.Line46.Y1 = 2.08!
        Me.Line46.Y2 = 2.173!
        Me.Line47.Height = 0.1730001!
        Me.Line47.Left = 3.174!
        Me.Line47.LineWeight = 1.0!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 2.0!
        Me.Line47.Width = 0.0!
        Me.Line47.X1 = 3.174!
        Me.Line47.X2 = 3.174!
        Me.Line47.Y1 = 2.0!
        Me.Line47.Y2 = 2.173!
        Me.Line48.Height = 0.09800005!
        Me.Line48.Left = 2.98!
        Me.Line48.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 2.08!
        Me.Line48.Width = 0.0!
        Me.Line48.X1 = 2.98!
        Me.Line48.X2 = 2.98!
        Me.Line48.Y1 = 2.08!
        Me.Line48.Y2 = 2.178!
        Me.Line49.Height = 0.09800005!
        Me.Line49.Left = 2.786!
        Me.Line49.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 2.08!
        Me.Line49.Width = 0.0!
        Me.Line49.X1 = 2.786!
        Me.Line49.X2 = 2.786!
        Me.Line49.Y1 = 2.08!
        Me.Line49.Y2 = 2.178!
        Me.Line50.Height = 0.09300017!
        Me.Line50.Left = 2.592!
        Me.Line50.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 2.08!
        Me.Line50.Width = 0.0!
        Me.Line50.X1 = 2.592!
        Me.Line50.X2 = 2.592!
        Me.Line50.Y1 = 2.08!
        Me.Line50.Y2 = 2.173!
        Me.Line51.Height = 0.1730001!
        Me.Line51.Left = 2.398!
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 2.0!
        Me.Line51.Width = 0.0!
        Me.Line51.X1 = 2.398!
        Me.Line51.X2 = 2.398!
        Me.Line51.Y1 = 2.0!
        Me.Line51.Y2 = 2.173!
        Me.Line52.Height = 0.09800005!
        Me.Line52.Left = 2.204!
        Me.Line52.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line52.LineWeight = 1.0!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 2.08!
        Me.Line52.Width = 0.0!
        Me.Line52.X1 = 2.204!
        Me.Line52.X2 = 2.204!
        Me.Line52.Y1 = 2.08!
        Me.Line52.Y2 = 2.178!
        Me.Line53.Height = 0.09800005!
        Me.Line53.Left = 2.01!
        Me.Line53.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 2.08!
        Me.Line53.Width = 0.0!
        Me.Line53.X1 = 2.01!
        Me.Line53.X2 = 2.01!
        Me.Line53.Y1 = 2.08!
        Me.Line53.Y2 = 2.178!
        Me.Line54.Height = 0.09800005!
        Me.Line54.Left = 1.816!
        Me.Line54.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line54.LineWeight = 1.0!
        Me.Line54.Name = "Line54"
        Me.Line54.Top = 2.08!
        Me.Line54.Width = 0.0!
        Me.Line54.X1 = 1.816!
        Me.Line54.X2 = 1.816!
        Me.Line54.Y1 = 2.08!
        Me.Line54.Y2 = 2.178!
        Me.Line55.Height = 0.09300017!
        Me.Line55.Left = 3.756!
        Me.Line55.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line55.LineWeight = 1.0!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 2.08!
        Me.Line55.Width = 0.0!
        Me.Line55.X1 = 3.756!
        Me.Line55.X2 = 3.756!
        Me.Line55.Y1 = 2.08!
        Me.Line55.Y2 = 2.173!
        Me.Line44.Height = 0.0!
        Me.Line44.Left = 0.804!
        Me.Line44.LineWeight = 1.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 1.861!
        Me.Line44.Width = 3.142!
        Me.Line44.X1 = 0.804!
        Me.Line44.X2 = 3.946!
        Me.Line44.Y1 = 1.861!
        Me.Line44.Y2 = 1.861!
        Me.Label141.Height = 0.233!
        Me.Label141.HyperLink = Nothing
        Me.Label141.Left = 0.79!
        Me.Label141.LineSpacing = 5.0!
        Me.Label141.Name = "Label141"
        Me.Label141.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 5pt; text-align: center; ddo-char" & _
    "-set: 1"
        Me.Label141.Text = "法  人  番  号" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ 個 人 番 号 ）"
        Me.Label141.Top = 1.911!
        Me.Label141.Width = 0.6339999!
        Me.Label142.Height = 0.1354167!
        Me.Label142.HyperLink = Nothing
        Me.Label142.Left = 0.585!
        Me.Label142.Name = "Label142"
        Me.Label142.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label142.Text = "27.06 改正"
        Me.Label142.Top = 11.001!
        Me.Label142.Width = 0.6369999!
        Me.Label143.Height = 0.7400023!
        Me.Label143.HyperLink = Nothing
        Me.Label143.Left = 7.43!
        Me.Label143.Name = "Label143"
        Me.Label143.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left; ddo-char-" & _
    "set: 1; ddo-font-vertical: true"
        Me.Label143.Text = "（規格Ａ４）"
        Me.Label143.Top = 10.001!
        Me.Label143.Width = 0.1760001!
        Me.Line56.Height = 0.178!
        Me.Line56.Left = 1.622!
        Me.Line56.LineWeight = 1.0!
        Me.Line56.Name = "Line56"
        Me.Line56.Top = 2.0!
        Me.Line56.Width = 0.0!
        Me.Line56.X1 = 1.622!
        Me.Line56.X2 = 1.622!
        Me.Line56.Y1 = 2.0!
        Me.Line56.Y2 = 2.178!
        Me.Label144.Height = 0.1180001!
        Me.Label144.HyperLink = Nothing
        Me.Label144.Left = 1.491!
        Me.Label144.LineSpacing = 5.0!
        Me.Label144.Name = "Label144"
        Me.Label144.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 5pt; text-align: left; ddo-char-s" & _
    "et: 1"
        Me.Label144.Text = "※提出を受けた退職手当の支払者が記載してください。"
        Me.Label144.Top = 1.882!
        Me.Label144.Width = 1.817!
        Me.txt特定期間無.CanGrow = False
        Me.txt特定期間無.DataField = "特定期間無"
        Me.txt特定期間無.Height = 0.1771654!
        Me.txt特定期間無.Left = 5.461!
        Me.txt特定期間無.Name = "txt特定期間無"
        Me.txt特定期間無.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 12pt; text-align: left"
        Me.txt特定期間無.Text = "○"
        Me.txt特定期間無.Top = 3.102!
        Me.txt特定期間無.Width = 0.1771654!
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.2007874!
        Me.PageSettings.Margins.Left = 0.2007874!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0.2007874!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.661956!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: B" & _
                    "lack; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト177, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者所在地１, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト174, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト149, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト173, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト162, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt作成年度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト176, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト165, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト164, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト178, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト148, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト168, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者所在地２, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト159, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト167, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト171, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト175, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト166, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト152, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支払者団体名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト146, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト158, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト163, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト145, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト179, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト169, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.テキスト147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自特定役員勤務期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至特定役員勤務期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt役員勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特定期間有, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label142, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label143, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特定期間無, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
