''' <summary>
''' A section report that prints the retirement-compensation claim itemization, one detail line per
''' member. The data comes from a database path, a ready table, or a DataSet.
''' </summary>
Public Class R_退職報償金請求内訳書
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Every invoice is joined with its member rows on 請求書番号, with no WHERE clause. All invoices in
    ''' the database are read.
    ''' </summary>
    Dim strSql As String = "SELECT T_請求書.識別コード, T_請求書.請求書番号, T_請求書.作成年月日, T_請求書.請求年月日, T_請求書.証明年月日, T_請求書.請求金額合計, T_請求書.請求人数合計, T_請求書.差額請求フラグ, T_請求書.請求団体コード, T_請求書.役職名, T_請求書.氏名, T_請求書.調書証明団体コード, T_請求書.所在地1, T_請求書.所在地2, T_請求書.名称, T_請求書.責任者役職, T_請求書.責任者氏名, T_請求書.印刷日, T_請求書.作成年度, " & _
                                " T_個人別調書団員.内部番号, T_個人別調書団員.団員総ページ, T_個人別調書団員.団員ページ, T_個人別調書団員.通しページ, T_個人別調書団員.団員番号, T_個人別調書団員.団体名, T_個人別調書団員.消防団名, T_個人別調書団員.所属, T_個人別調書団員.氏名カナ, T_個人別調書団員.氏名漢字, T_個人別調書団員.生年月日, T_個人別調書団員.退職年度, T_個人別調書団員.退職年月日, T_個人別調書団員.直近退職年月日, T_個人別調書団員.請求基礎階級名, T_個人別調書団員.請求基礎勤務年数, T_個人別調書団員.請求基礎勤務月数, T_個人別調書団員.請求額, T_個人別調書団員.号, T_個人別調書団員.続柄名1, T_個人別調書団員.続柄氏名1, T_個人別調書団員.続柄名2, T_個人別調書団員.続柄氏名2, T_個人別調書団員.既支給額, T_個人別調書団員.差額金額, T_個人別調書団員.勤務年数計, T_個人別調書団員.勤務月数計, T_個人別調書団員.除算年数計, T_個人別調書団員.除算月数計 " & _
                                " FROM T_請求書 INNER JOIN T_個人別調書団員 ON T_請求書.[請求書番号] = T_個人別調書団員.[請求書番号] "

    ''' <summary>
    ''' Holds the path passed to the database constructor; it is read only by the Connect call that
    ''' follows it.
    ''' </summary>
    Dim strDBPath As String
    ''' <summary>
    ''' Used only inside the database constructor, which disconnects it before the constructor
    ''' returns, so no connection stays open while pages are built.
    ''' </summary>
    Dim db As MdbAccess = Nothing
    ''' <summary>
    ''' The only row source FetchData reads, filled by one of the three data constructors. The
    ''' parameterless constructor leaves it Nothing, and FetchData reads dt.Rows without a null
    ''' check, so a report built that way needs dt filled before it runs.
    ''' </summary>
    Dim dt As DataTable = Nothing

    ''「印刷日」
    ''「[@勤務月数]」
    ''「[@勤務年数]」
    ''「[@差額請求]」
    ''「氏名漢字」
    ''「請求額」
    ''「請求基礎階級名」
    ''「請求金額合計」
    ''「請求人数合計」
    ''「請求年月日」
    ''「退職年月日」
    ''「退職年度」
    ''「団員番号」
    ''「名称」

    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The query runs once here, and the connection is closed before any page is built.
    ''' </summary>
    Sub New(ByVal dbPath As String)

        InitializeComponent()
        ' The path is kept in a field, but only the Connect call below reads it.
        strDBPath = dbPath

        Try
            db = New MdbAccess
            db.Connect(strDBPath)
            ' Unlike the DataSet constructor, this query has no filter on 請求基礎階級名, so member rows
            ' whose rank name is null are printed here as well.
            dt = db.Query(strSql)
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeded or threw. dt keeps its rows after the disconnect
            ' because FetchData reads only this DataTable.
            db.DisConnect()
        End Try

    End Sub

    ''' <summary>
    ''' The table needs every column FetchData reads, such as 請求基礎勤務年数 and 差額請求フラグ.
    ''' </summary>
    Sub New(ByVal dt As DataTable)

        InitializeComponent()
        ' Only the reference is stored, so this is the caller's own table. ReportEnd disposes it
        ' after the run.
        Me.dt = dt

    End Sub

    ''' <summary>
    ''' The DataSet must hold tables named T_請求書 and T_個人別調書団員, with the columns the query selects.
    ''' </summary>
    Sub New(ByVal ds As DataSet)

        '--------------------
        '２つのテーブル操作

        Dim tbl請求書 As DataTable = Nothing
        Dim tbl調書団員 As DataTable = Nothing

        'レイアウトを作成
        InitializeComponent()

        ' The join pairs each T_請求書 row with every T_個人別調書団員 row that has the same 請求書番号, and
        ' drops member rows whose 請求基礎階級名 is DBNull. For example, an invoice with 3 members, one
        ' without a rank name, yields 2 rows. The selected names match the SQL column list, so
        ' FetchData reads either source the same way.
        Try
            'グループ明細書をテーブルに格納
            tbl請求書 = ds.Tables("T_請求書")
            'メンバーテーブルを格納
            tbl調書団員 = ds.Tables("T_個人別調書団員")

            'グループ明細書をベースにメンバーリストをジョインし、取得します。
            Dim result = From rec請求書 In tbl請求書
                         Join rec調書団員 In tbl調書団員
                      On rec請求書("請求書番号") Equals rec調書団員("請求書番号")
                         Where Not IsDBNull(rec調書団員("請求基礎階級名"))
                         Select 識別コード = rec請求書("識別コード"), 請求書番号 = rec請求書("請求書番号"), 作成年月日 = rec請求書("作成年月日"), 請求年月日 = rec請求書("請求年月日"), 証明年月日 = rec請求書("証明年月日"), 請求金額合計 = rec請求書("請求金額合計"), 請求人数合計 = rec請求書("請求人数合計"), 差額請求フラグ = rec請求書("差額請求フラグ"), 請求団体コード = rec請求書("請求団体コード"), 役職名 = rec請求書("役職名"), 氏名 = rec請求書("氏名"), 調書証明団体コード = rec請求書("調書証明団体コード"), 所在地1 = rec請求書("所在地1"), 所在地2 = rec請求書("所在地2"), 名称 = rec請求書("名称"), 責任者役職 = rec請求書("責任者役職"), 責任者氏名 = rec請求書("責任者氏名"), 印刷日 = rec請求書("印刷日"), 作成年度 = rec請求書("作成年度"), 内部番号 = rec調書団員("内部番号"), 団員総ページ = rec調書団員("団員総ページ"), 団員ページ = rec調書団員("団員ページ"), 通しページ = rec調書団員("通しページ"), 団員番号 = rec調書団員("団員番号"), 団体名 = rec調書団員("団体名"), 消防団名 = rec調書団員("消防団名"), 所属 = rec調書団員("所属"), 氏名カナ = rec調書団員("氏名カナ"), 氏名漢字 = rec調書団員("氏名漢字"), 生年月日 = rec調書団員("生年月日"), 退職年度 = rec調書団員("退職年度"), 退職年月日 = rec調書団員("退職年月日"), 直近退職年月日 = rec調書団員("直近退職年月日"), 請求基礎階級名 = rec調書団員("請求基礎階級名"), 請求基礎勤務年数 = rec調書団員("請求基礎勤務年数"), 請求基礎勤務月数 = rec調書団員("請求基礎勤務月数"), 請求額 = rec調書団員("請求額"), 号 = rec調書団員("号"), 続柄名1 = rec調書団員("続柄名1"), 続柄氏名1 = rec調書団員("続柄氏名1"), 続柄名2 = rec調書団員("続柄名2"), 続柄氏名2 = rec調書団員("続柄氏名2"), 既支給額 = rec調書団員("既支給額"), 差額金額 = rec調書団員("差額金額"), 勤務年数計 = rec調書団員("勤務年数計"), 勤務月数計 = rec調書団員("勤務月数計"), 除算年数計 = rec調書団員("除算年数計"), 除算月数計 = rec調書団員("除算月数計")

            'LINQの結果をDataTableに格納します。
            dt = CustomLINQtoDataSetMethods.CopyToDataTable(result)

        Catch ex As Exception
            Throw ex
        Finally
            ' The two tables from the caller's DataSet are disposed once the join has been copied
            ' into dt. From then on the report reads only that copy.
            If tbl請求書 IsNot Nothing Then
                ' Any exception from the join or copy is rethrown only after this cleanup has run.
                tbl請求書.Dispose()
                tbl請求書 = Nothing
            End If
            If tbl調書団員 IsNot Nothing Then
                tbl調書団員.Dispose()
                tbl調書団員 = Nothing
            End If
        End Try

    End Sub

    '	//CITY#1714 2015.10.05 1頁に表示される明細の数を１行に戻す Start　レイアウト調整
    Private rowIndex As Integer ' 次のレコードの位置を覚える

    ''' <summary>
    ''' These names must match the keys set in FetchData and the DataField of the layout controls.
    ''' The bracketed names are built text, not table columns.
    ''' </summary>
    Private Sub R_退職報償金請求内訳書_DataInitialize(sender As Object, e As EventArgs) Handles Me.DataInitialize

        ' A value assigned to Me.Fields(name) in FetchData only works for a name added here.
        ' Adding a printed item therefore needs a Fields.Add here, an assignment in FetchData and
        ' a matching DataField.
        Try
            Fields.Add("印刷日")
            Fields.Add("[@勤務月数]")
            Fields.Add("[@勤務年数]")
            Fields.Add("[@差額請求]")
            Fields.Add("氏名漢字")
            Fields.Add("請求額")
            Fields.Add("請求基礎階級名")
            Fields.Add("請求金額合計")
            Fields.Add("請求人数合計")
            Fields.Add("請求年月日")
            Fields.Add("退職年月日")
            Fields.Add("退職年度")
            Fields.Add("団員番号")
            Fields.Add("名称")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Unbound mode: each FetchData call copies one row of dt into the report fields, and EOF =
    ''' True ends the detail section. With zero rows, no detail line is printed.
    ''' </summary>
    Private Sub R_退職報償金請求内訳書_FetchData(ByVal sender As Object, ByVal eArgs As GrapeCity.ActiveReports.SectionReport.FetchEventArgs) Handles Me.FetchData
        Dim row As DataRow = Nothing

        Try

            ' rowIndex is the next row to print. ReportStart resets it to 0, so a rerun starts at
            ' the first row.
            If rowIndex < dt.Rows.Count Then
                ' One dt row feeds one detail line. The page header, page footer and report footer
                ' also read their bound fields from the row current at the time they print.
                row = dt.Rows(rowIndex)

                ' 印刷日 is passed through unformatted and appears in the page footer.
                Me.Fields("印刷日").Value = row.Item("印刷日")
                ' The month and year counts become two short strings, for example 7 becomes "7月"
                ' and 12 becomes "12年". The layout puts them side by side in the 勤務年数 column.
                Me.Fields("[@勤務月数]").Value = row.Item("請求基礎勤務月数") & "月"
                Me.Fields("[@勤務年数]").Value = row.Item("請求基礎勤務年数") & "年"
                ' The flag is converted to Boolean, so only a true value shows ［差額請求］.
                Me.Fields("[@差額請求]").Value = IIf(row.Item("差額請求フラグ"), "［差額請求］", "")
                Me.Fields("氏名漢字").Value = row.Item("氏名漢字")
                If IsDBNull(row.Item("請求額")) Then
                    Me.Fields("請求額").Value = ""
                Else
                    ' CInt rounds any fraction, and "#,0" adds thousands separators. For example,
                    ' 1234567 prints as "1,234,567". A null amount prints blank.
                    Me.Fields("請求額").Value = CInt(row.Item("請求額")).ToString("#,0")
                End If

                ' The rank name is passed through as stored. The DataSet constructor guarantees it
                ' is not null, but the SQL path does not.
                Me.Fields("請求基礎階級名").Value = row.Item("請求基礎階級名")
                ' The totals come from the T_請求書 columns repeated on every joined row; they are
                ' not summed from 請求額. There is no null check, so DBNull here throws.
                Me.Fields("請求金額合計").Value = CInt(row.Item("請求金額合計")).ToString("#,0")
                ' For example, 12 prints as "12名分".
                Me.Fields("請求人数合計").Value = CInt(row.Item("請求人数合計")).ToString("#,0") & "名分"
                '	//CITY#1854		2016.03.04 	日付が正しく設定されていない時の表示 Start
                If IsDBNull(row.Item("請求年月日")) OrElse row.Item("請求年月日") = "" Then
                    ' A null value or empty text leaves the header date blank. Any other value
                    ' goes through CDate, which throws on text that is not a date, and then
                    ' through the era formatter.
                    Me.Fields("請求年月日").Value = ""
                Else
                    '	//CITY#1726	2015.10.06	暦の設定	Start
                    Me.Fields("請求年月日").Value = ConvertToJpnCalendar(CDate(row.Item("請求年月日")), "ggy年M月d日")

                    '	//CITY#1726	2015.10.06	　　　　　　End
                End If
                '	//CITY#1854		2016.03.04 	日付が正しく設定されていない時の表示 Start

                Me.Fields("退職年月日").Value = row.Item("退職年月日")
                ' 退職年度 and the member fields below are copied raw, so their display depends only
                ' on the stored values.
                Me.Fields("退職年度").Value = row.Item("退職年度")
                Me.Fields("団員番号").Value = row.Item("団員番号")
                ' 名称 is bound to txt名称 in the page header, so each page shows the 名称 from the row
                ' current when that header prints.
                Me.Fields("名称").Value = row.Item("名称")

                ' Setting EOF to False tells the engine a record was supplied. The pointer moves
                ' only after all fields are set, so the next call reads the next row.
                eArgs.EOF = False ' Set Not EOF
                rowIndex += 1 ' Increase record pointer
            Else
                ' With 3 rows, calls at rowIndex 0, 1 and 2 each print a line. The fourth call
                ' reaches this branch and ends the detail section.
                eArgs.EOF = True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The report owns dt from here, including a table handed to the DataTable constructor. After
    ''' the run dt is Nothing, so this instance cannot fetch again.
    ''' </summary>
    Private Sub R_退職報償金請求内訳書_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd

        Try
            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' ReportStart fires before the first FetchData, so each run starts from row 0.
    ''' </summary>
    Private Sub R_退職報償金請求内訳書_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' This reset is required because FetchData advances rowIndex and never rewinds it.
        rowIndex = 0
    End Sub
    '	//CITY#1714 2015.10.05 1頁に表示される明細の数を１行に戻す Start　レイアウト調整

    '	//CITY#1726	2015.10.06	　　　Start
    Private Function ConvertToJpnCalendar(ByVal myDate As Date, ByVal strFormat As String) As String
        Dim ci As System.Globalization.CultureInfo
        Dim japan As System.Globalization.JapaneseCalendar
        Try
            ' The Japanese calendar is attached to a new ja-JP culture, so era formatting applies
            ' only to this call.
            ci = New System.Globalization.CultureInfo("ja-JP")
            ' The calendar is assigned to the DateTimeFormat of the culture created above, so the
            ' process's current culture is left unchanged.
            japan = New System.Globalization.JapaneseCalendar()
            '和暦の設定
            ci.DateTimeFormat.Calendar = japan


            If IsDBNull(myDate) Then
                Return ""
            End If


            ' In "ggy年M月d日", g is the era name and y the year within that era. M and d print
            ' without leading zeros.
            Return myDate.ToString(strFormat, ci)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    '	//CITY#1726	2015.10.06　　　　   End

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the base disposal runs here. The row table is released in ReportEnd, not on
        ' Dispose.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The page header holds the title, the invoice-level fields and the column headings. The
    ''' detail section holds one bordered row per member.
    ''' </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Text7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Text5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Text8 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Bound to the 請求年月日 field, which FetchData has already turned into Japanese-era text or left
    ''' blank.
    ''' </summary>
    Private WithEvents txt請求年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Text10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Text9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Sits above the grid at the top left of the page header and prints the marker text from
    ''' FetchData, or nothing.
    ''' </summary>
    Private WithEvents txt差額請求 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Text2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Text4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line13 and Line14 have weight 1, unlike the weight-2 grid lines. They split the upper header
    ''' band into its label and value cells.
    ''' </summary>
    Private WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' This box uses the PageCount summary running over all pages, so it shows the current page
    ''' number beside the ページ label.
    ''' </summary>
    Private WithEvents txt番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' The widest header box. It spans from the 所属団体 label to the right edge of the grid.
    ''' </summary>
    Private WithEvents txt名称 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Text11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' This box and txt勤務年数 are each about a third of an inch wide and right-aligned. Together they
    ''' form the "X年Y月" text under the 請求基礎勤務年数 heading.
    ''' </summary>
    Private WithEvents txt勤務月数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt請求基礎階級名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt退職年度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Right-aligned under the 請求額 heading, it prints the value exactly as FetchData formatted it,
    ''' with no further scaling in the layout.
    ''' </summary>
    Private WithEvents txt請求額 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt勤務年数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt氏名漢字 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt退職年月日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt団員番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Zero height and no controls, so it takes no space on the first page.
    ''' </summary>
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    ''' <summary>
    ''' Printed once after the last detail line, with the totals row and its own border lines.
    ''' </summary>
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Placed at nearly the same Left as txt請求額, so the total lines up under the per-member
    ''' amounts.
    ''' </summary>
    Private WithEvents txt請求金額合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Text13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Right-aligned at 8pt in the page footer, taking the 印刷日 of the row current when the footer
    ''' prints.
    ''' </summary>
    Private WithEvents txt印刷日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Positioned under the rank and service-years columns, so the "名分" count sits left of the
    ''' amount total.
    ''' </summary>
    Private WithEvents txt請求人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_退職報償金請求内訳書))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Text7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt請求年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt差額請求 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt名称 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤務月数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt請求基礎階級名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt退職年度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt請求額 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務年数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt氏名漢字 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt団員番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txt印刷日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt請求金額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt請求人数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差額請求, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求基礎階級名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名漢字, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt団員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求金額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求人数合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Text7, Me.Line8, Me.Line7, Me.Line4, Me.Text5, Me.Text6, Me.Line6, Me.Text8, Me.txt請求年月日, Me.Text10, Me.Text3, Me.Line9, Me.Line5, Me.Text9, Me.Line11, Me.txt差額請求, Me.Text2, Me.Line2, Me.Text4, Me.Text1, Me.Line12, Me.Line14, Me.Line3, Me.txt番号, Me.Line1, Me.Line13, Me.Line10, Me.txt名称, Me.Text11, Me.Text12})
        Me.PageHeader.Height = 1.334646!
        Me.PageHeader.Name = "PageHeader"
        '
        'Text7
        '
        Me.Text7.Height = 0.1614173!
        Me.Text7.HyperLink = Nothing
        Me.Text7.Left = 3.998819!
        Me.Text7.Name = "Text7"
        Me.Text7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text7.Text = "退職年月日"
        Me.Text7.Top = 1.072835!
        Me.Text7.Width = 1.165354!
        '
        'Line8
        '
        Me.Line8.AnchorBottom = True
        Me.Line8.Height = 0.4166671!
        Me.Line8.Left = 3.915486!
        Me.Line8.LineWeight = 2.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.9167979!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 3.915486!
        Me.Line8.X2 = 3.915486!
        Me.Line8.Y1 = 0.9167979!
        Me.Line8.Y2 = 1.333465!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Height = 0.4166671!
        Me.Line7.Left = 0.9988191!
        Me.Line7.LineWeight = 2.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.9167979!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 0.9988191!
        Me.Line7.X2 = 0.9988191!
        Me.Line7.Y1 = 0.9167979!
        Me.Line7.Y2 = 1.333465!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.08215237!
        Me.Line4.LineWeight = 2.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.333465!
        Me.Line4.Width = 10.25!
        Me.Line4.X1 = 0.08215237!
        Me.Line4.X2 = 10.33215!
        Me.Line4.Y1 = 1.333465!
        Me.Line4.Y2 = 1.333465!
        '
        'Text5
        '
        Me.Text5.Height = 0.1614173!
        Me.Text5.HyperLink = Nothing
        Me.Text5.Left = 2.998819!
        Me.Text5.Name = "Text5"
        Me.Text5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text5.Text = "所属団体"
        Me.Text5.Top = 0.7397639!
        Me.Text5.Width = 1.082677!
        '
        'Text6
        '
        Me.Text6.Height = 0.1614173!
        Me.Text6.HyperLink = Nothing
        Me.Text6.Left = 3.082284!
        Me.Text6.Name = "Text6"
        Me.Text6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text6.Text = "退職年度"
        Me.Text6.Top = 1.072835!
        Me.Text6.Width = 0.7519685!
        '
        'Line6
        '
        Me.Line6.AnchorBottom = True
        Me.Line6.Height = 0.6666671!
        Me.Line6.Left = 2.998819!
        Me.Line6.LineWeight = 2.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.6667979!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 2.998819!
        Me.Line6.X2 = 2.998819!
        Me.Line6.Y1 = 0.6667979!
        Me.Line6.Y2 = 1.333465!
        '
        'Text8
        '
        Me.Text8.Height = 0.3333333!
        Me.Text8.HyperLink = Nothing
        Me.Text8.Left = 5.332284!
        Me.Text8.Name = "Text8"
        Me.Text8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text8.Text = "請求基礎" & ChrW(10) & "階　　級"
        Me.Text8.Top = 0.9897639!
        Me.Text8.Width = 0.6666667!
        '
        'txt請求年月日
        '
        Me.txt請求年月日.CanGrow = False
        Me.txt請求年月日.DataField = "請求年月日"
        Me.txt請求年月日.Height = 0.1614173!
        Me.txt請求年月日.Left = 1.332284!
        Me.txt請求年月日.Name = "txt請求年月日"
        Me.txt請求年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求年月日.Text = "請求年月日"
        Me.txt請求年月日.Top = 0.7397639!
        Me.txt請求年月日.Width = 1.165354!
        '
        'Text10
        '
        Me.Text10.Height = 0.3333333!
        Me.Text10.HyperLink = Nothing
        Me.Text10.Left = 6.998819!
        Me.Text10.Name = "Text10"
        Me.Text10.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text10.Text = "請求額" & ChrW(10) & "（千円）"
        Me.Text10.Top = 0.9897639!
        Me.Text10.Width = 0.6666667!
        '
        'Text3
        '
        Me.Text3.Height = 0.1614173!
        Me.Text3.HyperLink = Nothing
        Me.Text3.Left = 0.165748!
        Me.Text3.Name = "Text3"
        Me.Text3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text3.Text = "団員番号"
        Me.Text3.Top = 1.072835!
        Me.Text3.Width = 0.7519685!
        '
        'Line9
        '
        Me.Line9.AnchorBottom = True
        Me.Line9.Height = 0.4166671!
        Me.Line9.Left = 5.248819!
        Me.Line9.LineWeight = 2.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.9167979!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 5.248819!
        Me.Line9.X2 = 5.248819!
        Me.Line9.Y1 = 0.9167979!
        Me.Line9.Y2 = 1.333465!
        '
        'Line5
        '
        Me.Line5.AnchorBottom = True
        Me.Line5.Height = 0.6713527!
        Me.Line5.Left = 10.33215!
        Me.Line5.LineWeight = 2.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.6614173!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 10.33215!
        Me.Line5.X2 = 10.33215!
        Me.Line5.Y1 = 0.6614173!
        Me.Line5.Y2 = 1.33277!
        '
        'Text9
        '
        Me.Text9.Height = 0.3333333!
        Me.Text9.HyperLink = Nothing
        Me.Text9.Left = 6.165749!
        Me.Text9.Name = "Text9"
        Me.Text9.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text9.Text = "請求基礎" & ChrW(10) & "勤務年数"
        Me.Text9.Top = 0.9897639!
        Me.Text9.Width = 0.6666667!
        '
        'Line11
        '
        Me.Line11.AnchorBottom = True
        Me.Line11.Height = 0.4166671!
        Me.Line11.Left = 6.915485!
        Me.Line11.LineWeight = 2.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.9167979!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 6.915485!
        Me.Line11.X2 = 6.915485!
        Me.Line11.Y1 = 0.9167979!
        Me.Line11.Y2 = 1.333465!
        '
        'txt差額請求
        '
        Me.txt差額請求.CanGrow = False
        Me.txt差額請求.DataField = "[@差額請求]"
        Me.txt差額請求.Height = 0.1614173!
        Me.txt差額請求.Left = 0.06181103!
        Me.txt差額請求.Name = "txt差額請求"
        Me.txt差額請求.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt差額請求.Text = "[差額請求]"
        Me.txt差額請求.Top = 0.4795276!
        Me.txt差額請求.Width = 0.9173228!
        '
        'Text2
        '
        Me.Text2.Height = 0.1614173!
        Me.Text2.HyperLink = Nothing
        Me.Text2.Left = 0.165748!
        Me.Text2.Name = "Text2"
        Me.Text2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text2.Text = "請求年月日"
        Me.Text2.Top = 0.7397639!
        Me.Text2.Width = 0.9173228!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.07480315!
        Me.Line2.LineWeight = 2.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.6667979!
        Me.Line2.Width = 10.25984!
        Me.Line2.X1 = 0.07480315!
        Me.Line2.X2 = 10.33465!
        Me.Line2.Y1 = 0.6667979!
        Me.Line2.Y2 = 0.6667979!
        '
        'Text4
        '
        Me.Text4.Height = 0.1614173!
        Me.Text4.HyperLink = Nothing
        Me.Text4.Left = 1.082283!
        Me.Text4.Name = "Text4"
        Me.Text4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text4.Text = "退職者氏名"
        Me.Text4.Top = 1.072835!
        Me.Text4.Width = 1.834646!
        '
        'Text1
        '
        Me.Text1.Height = 0.2519685!
        Me.Text1.HyperLink = Nothing
        Me.Text1.Left = 0.08228347!
        Me.Text1.Name = "Text1"
        Me.Text1.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 16pt; font-weight: bold; text-align: center; ddo-char-set: 1"
        Me.Text1.Text = "退 職 報 償 金 請 求 内 訳 書"
        Me.Text1.Top = 0.1562992!
        Me.Text1.Width = 10.25197!
        '
        'Line12
        '
        Me.Line12.AnchorBottom = True
        Me.Line12.Height = 0.4166671!
        Me.Line12.Left = 7.748819!
        Me.Line12.LineWeight = 2.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.9167979!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 7.748819!
        Me.Line12.X2 = 7.748819!
        Me.Line12.Y1 = 0.9167979!
        Me.Line12.Y2 = 1.333465!
        '
        'Line14
        '
        Me.Line14.Height = 0.25!
        Me.Line14.Left = 4.082152!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.6667979!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 4.082152!
        Me.Line14.X2 = 4.082152!
        Me.Line14.Y1 = 0.6667979!
        Me.Line14.Y2 = 0.9167979!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.08215237!
        Me.Line3.LineWeight = 2.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.9167979!
        Me.Line3.Width = 10.25!
        Me.Line3.X1 = 0.08215237!
        Me.Line3.X2 = 10.33215!
        Me.Line3.Y1 = 0.9167979!
        Me.Line3.Y2 = 0.9167979!
        '
        'txt番号
        '
        Me.txt番号.CanGrow = False
        Me.txt番号.Height = 0.1614173!
        Me.txt番号.Left = 9.092521!
        Me.txt番号.Name = "txt番号"
        Me.txt番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt番号.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.txt番号.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.txt番号.Text = "PageNumber"
        Me.txt番号.Top = 0.0!
        Me.txt番号.Width = 0.7519685!
        '
        'Line1
        '
        Me.Line1.AnchorBottom = True
        Me.Line1.Height = 0.6720477!
        Me.Line1.Left = 0.08215237!
        Me.Line1.LineWeight = 2.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.6614173!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 0.08215237!
        Me.Line1.X2 = 0.08215237!
        Me.Line1.Y1 = 0.6614173!
        Me.Line1.Y2 = 1.333465!
        '
        'Line13
        '
        Me.Line13.Height = 0.25!
        Me.Line13.Left = 1.165486!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.6667979!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 1.165486!
        Me.Line13.X2 = 1.165486!
        Me.Line13.Y1 = 0.6667979!
        Me.Line13.Y2 = 0.9167979!
        '
        'Line10
        '
        Me.Line10.AnchorBottom = True
        Me.Line10.Height = 0.4166671!
        Me.Line10.Left = 6.082152!
        Me.Line10.LineWeight = 2.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.9167979!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 6.082152!
        Me.Line10.X2 = 6.082152!
        Me.Line10.Y1 = 0.9167979!
        Me.Line10.Y2 = 1.333465!
        '
        'txt名称
        '
        Me.txt名称.CanGrow = False
        Me.txt名称.DataField = "名称"
        Me.txt名称.Height = 0.1614173!
        Me.txt名称.Left = 4.248819!
        Me.txt名称.Name = "txt名称"
        Me.txt名称.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt名称.Text = "名称"
        Me.txt名称.Top = 0.7397639!
        Me.txt名称.Width = 6.043307!
        '
        'Text11
        '
        Me.Text11.Height = 0.1614173!
        Me.Text11.HyperLink = Nothing
        Me.Text11.Left = 7.832284!
        Me.Text11.Name = "Text11"
        Me.Text11.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text11.Text = "備　　考"
        Me.Text11.Top = 1.072835!
        Me.Text11.Width = 2.417323!
        '
        'Text12
        '
        Me.Text12.Height = 0.1614173!
        Me.Text12.HyperLink = Nothing
        Me.Text12.Left = 9.842521!
        Me.Text12.Name = "Text12"
        Me.Text12.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text12.Text = "ページ"
        Me.Text12.Top = 0.0!
        Me.Text12.Width = 0.5!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line16, Me.txt勤務月数, Me.txt請求基礎階級名, Me.txt退職年度, Me.Line23, Me.Line22, Me.txt請求額, Me.txt勤務年数, Me.Line20, Me.Line15, Me.txt氏名漢字, Me.Line18, Me.txt退職年月日, Me.Line17, Me.Line21, Me.Line19, Me.txt団員番号, Me.Line24})
        Me.Detail.Height = 0.2440945!
        Me.Detail.Name = "Detail"
        '
        'Line16
        '
        Me.Line16.AnchorBottom = True
        Me.Line16.Height = 0.2440945!
        Me.Line16.Left = 0.08188977!
        Me.Line16.LineWeight = 2.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.0!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 0.08188977!
        Me.Line16.X2 = 0.08188977!
        Me.Line16.Y1 = 0.0!
        Me.Line16.Y2 = 0.2440945!
        '
        'txt勤務月数
        '
        Me.txt勤務月数.CanGrow = False
        Me.txt勤務月数.DataField = "[@勤務月数]"
        Me.txt勤務月数.Height = 0.1614173!
        Me.txt勤務月数.Left = 6.5!
        Me.txt勤務月数.Name = "txt勤務月数"
        Me.txt勤務月数.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月数.Text = "XX月"
        Me.txt勤務月数.Top = 0.06023622!
        Me.txt勤務月数.Width = 0.3346457!
        '
        'txt請求基礎階級名
        '
        Me.txt請求基礎階級名.CanGrow = False
        Me.txt請求基礎階級名.DataField = "請求基礎階級名"
        Me.txt請求基礎階級名.Height = 0.1614173!
        Me.txt請求基礎階級名.Left = 5.330709!
        Me.txt請求基礎階級名.Name = "txt請求基礎階級名"
        Me.txt請求基礎階級名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求基礎階級名.Text = "請求基礎階級名"
        Me.txt請求基礎階級名.Top = 0.06023622!
        Me.txt請求基礎階級名.Width = 0.6653544!
        '
        'txt退職年度
        '
        Me.txt退職年度.CanGrow = False
        Me.txt退職年度.DataField = "退職年度"
        Me.txt退職年度.Height = 0.1614173!
        Me.txt退職年度.Left = 3.082677!
        Me.txt退職年度.Name = "txt退職年度"
        Me.txt退職年度.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職年度.Text = "退職年度"
        Me.txt退職年度.Top = 0.06023622!
        Me.txt退職年度.Width = 0.7519685!
        '
        'Line23
        '
        Me.Line23.AnchorBottom = True
        Me.Line23.Height = 0.2440945!
        Me.Line23.Left = 7.748557!
        Me.Line23.LineWeight = 2.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.0!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 7.748557!
        Me.Line23.X2 = 7.748557!
        Me.Line23.Y1 = 0.0!
        Me.Line23.Y2 = 0.2440945!
        '
        'Line22
        '
        Me.Line22.AnchorBottom = True
        Me.Line22.Height = 0.2440945!
        Me.Line22.Left = 6.915223!
        Me.Line22.LineWeight = 2.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.0!
        Me.Line22.Width = 0.0!
        Me.Line22.X1 = 6.915223!
        Me.Line22.X2 = 6.915223!
        Me.Line22.Y1 = 0.0!
        Me.Line22.Y2 = 0.2440945!
        '
        'txt請求額
        '
        Me.txt請求額.CanGrow = False
        Me.txt請求額.DataField = "請求額"
        Me.txt請求額.Height = 0.1614173!
        Me.txt請求額.Left = 7.0!
        Me.txt請求額.Name = "txt請求額"
        Me.txt請求額.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求額.Text = "請求額"
        Me.txt請求額.Top = 0.06023622!
        Me.txt請求額.Width = 0.6692914!
        '
        'txt勤務年数
        '
        Me.txt勤務年数.CanGrow = False
        Me.txt勤務年数.DataField = "[@勤務年数]"
        Me.txt勤務年数.Height = 0.1614173!
        Me.txt勤務年数.Left = 6.165355!
        Me.txt勤務年数.Name = "txt勤務年数"
        Me.txt勤務年数.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年数.Text = "XX年"
        Me.txt勤務年数.Top = 0.06023622!
        Me.txt勤務年数.Width = 0.3346457!
        '
        'Line20
        '
        Me.Line20.AnchorBottom = True
        Me.Line20.Height = 0.2440945!
        Me.Line20.Left = 5.248557!
        Me.Line20.LineWeight = 2.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 5.248557!
        Me.Line20.X2 = 5.248557!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.2440945!
        '
        'Line15
        '
        Me.Line15.Height = 0.0!
        Me.Line15.Left = 0.08188977!
        Me.Line15.LineWeight = 2.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.2440945!
        Me.Line15.Width = 10.25!
        Me.Line15.X1 = 0.08188977!
        Me.Line15.X2 = 10.33189!
        Me.Line15.Y1 = 0.2440945!
        Me.Line15.Y2 = 0.2440945!
        '
        'txt氏名漢字
        '
        Me.txt氏名漢字.CanGrow = False
        Me.txt氏名漢字.DataField = "氏名漢字"
        Me.txt氏名漢字.Height = 0.1614173!
        Me.txt氏名漢字.Left = 1.082677!
        Me.txt氏名漢字.Name = "txt氏名漢字"
        Me.txt氏名漢字.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt氏名漢字.Text = "氏名漢字"
        Me.txt氏名漢字.Top = 0.06023622!
        Me.txt氏名漢字.Width = 1.834646!
        '
        'Line18
        '
        Me.Line18.AnchorBottom = True
        Me.Line18.Height = 0.2440945!
        Me.Line18.Left = 2.998557!
        Me.Line18.LineWeight = 2.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 2.998557!
        Me.Line18.X2 = 2.998557!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.2440945!
        '
        'txt退職年月日
        '
        Me.txt退職年月日.CanGrow = False
        Me.txt退職年月日.DataField = "退職年月日"
        Me.txt退職年月日.Height = 0.1614173!
        Me.txt退職年月日.Left = 4.0!
        Me.txt退職年月日.Name = "txt退職年月日"
        Me.txt退職年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職年月日.Text = "退職年月日"
        Me.txt退職年月日.Top = 0.06023622!
        Me.txt退職年月日.Width = 1.165354!
        '
        'Line17
        '
        Me.Line17.AnchorBottom = True
        Me.Line17.Height = 0.2440945!
        Me.Line17.Left = 0.9985563!
        Me.Line17.LineWeight = 2.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.0!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 0.9985563!
        Me.Line17.X2 = 0.9985563!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 0.2440945!
        '
        'Line21
        '
        Me.Line21.AnchorBottom = True
        Me.Line21.Height = 0.2440945!
        Me.Line21.Left = 6.08189!
        Me.Line21.LineWeight = 2.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.0!
        Me.Line21.Width = 0.0!
        Me.Line21.X1 = 6.08189!
        Me.Line21.X2 = 6.08189!
        Me.Line21.Y1 = 0.0!
        Me.Line21.Y2 = 0.2440945!
        '
        'Line19
        '
        Me.Line19.AnchorBottom = True
        Me.Line19.Height = 0.2440945!
        Me.Line19.Left = 3.915224!
        Me.Line19.LineWeight = 2.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.0!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 3.915224!
        Me.Line19.X2 = 3.915224!
        Me.Line19.Y1 = 0.0!
        Me.Line19.Y2 = 0.2440945!
        '
        'txt団員番号
        '
        Me.txt団員番号.CanGrow = False
        Me.txt団員番号.DataField = "団員番号"
        Me.txt団員番号.Height = 0.1614173!
        Me.txt団員番号.Left = 0.1653543!
        Me.txt団員番号.Name = "txt団員番号"
        Me.txt団員番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt団員番号.Text = "団員番号"
        Me.txt団員番号.Top = 0.06023622!
        Me.txt団員番号.Width = 0.7519685!
        '
        'Line24
        '
        Me.Line24.AnchorBottom = True
        Me.Line24.Height = 0.2440945!
        Me.Line24.Left = 10.33189!
        Me.Line24.LineWeight = 2.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.0!
        Me.Line24.Width = 0.0!
        Me.Line24.X1 = 10.33189!
        Me.Line24.X2 = 10.33189!
        Me.Line24.Y1 = 0.0!
        Me.Line24.Y2 = 0.2440945!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt印刷日})
        Me.PageFooter.Height = 0.2208715!
        Me.PageFooter.Name = "PageFooter"
        '
        'txt印刷日
        '
        Me.txt印刷日.CanGrow = False
        Me.txt印刷日.DataField = "印刷日"
        Me.txt印刷日.Height = 0.1381944!
        Me.txt印刷日.Left = 7.834646!
        Me.txt印刷日.Name = "txt印刷日"
        Me.txt印刷日.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right"
        Me.txt印刷日.Text = "印刷日"
        Me.txt印刷日.Top = 0.07204725!
        Me.txt印刷日.Width = 2.479861!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line29, Me.Line27, Me.Line25, Me.Line26, Me.txt請求金額合計, Me.Text13, Me.Line28, Me.txt請求人数合計})
        Me.ReportFooter1.Height = 0.2519685!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Line29
        '
        Me.Line29.Height = 0.0!
        Me.Line29.Left = 0.07874016!
        Me.Line29.LineWeight = 2.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.25!
        Me.Line29.Width = 10.25591!
        Me.Line29.X1 = 0.07874016!
        Me.Line29.X2 = 10.33465!
        Me.Line29.Y1 = 0.25!
        Me.Line29.Y2 = 0.25!
        '
        'Line27
        '
        Me.Line27.Height = 0.25!
        Me.Line27.Left = 7.748557!
        Me.Line27.LineWeight = 2.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 2.980232E-08!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 7.748557!
        Me.Line27.X2 = 7.748557!
        Me.Line27.Y1 = 2.980232E-08!
        Me.Line27.Y2 = 0.25!
        '
        'Line25
        '
        Me.Line25.Height = 0.2559055!
        Me.Line25.Left = 0.08188977!
        Me.Line25.LineWeight = 2.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 2.980232E-08!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 0.08188977!
        Me.Line25.X2 = 0.08188977!
        Me.Line25.Y1 = 2.980232E-08!
        Me.Line25.Y2 = 0.2559055!
        '
        'Line26
        '
        Me.Line26.Height = 0.25!
        Me.Line26.Left = 6.915223!
        Me.Line26.LineWeight = 2.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 2.980232E-08!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 6.915223!
        Me.Line26.X2 = 6.915223!
        Me.Line26.Y1 = 2.980232E-08!
        Me.Line26.Y2 = 0.25!
        '
        'txt請求金額合計
        '
        Me.txt請求金額合計.CanGrow = False
        Me.txt請求金額合計.DataField = "請求金額合計"
        Me.txt請求金額合計.Height = 0.1614173!
        Me.txt請求金額合計.Left = 6.998819!
        Me.txt請求金額合計.Name = "txt請求金額合計"
        Me.txt請求金額合計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求金額合計.Text = "請求金額合計"
        Me.txt請求金額合計.Top = 0.07283465!
        Me.txt請求金額合計.Width = 0.6653544!
        '
        'Text13
        '
        Me.Text13.Height = 0.1614173!
        Me.Text13.HyperLink = Nothing
        Me.Text13.Left = 0.1653543!
        Me.Text13.Name = "Text13"
        Me.Text13.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text13.Text = "合　　計"
        Me.Text13.Top = 0.07283465!
        Me.Text13.Width = 5.0!
        '
        'Line28
        '
        Me.Line28.Height = 0.2559055!
        Me.Line28.Left = 10.33189!
        Me.Line28.LineWeight = 2.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 2.980232E-08!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 10.33189!
        Me.Line28.X2 = 10.33189!
        Me.Line28.Y1 = 2.980232E-08!
        Me.Line28.Y2 = 0.2559055!
        '
        'txt請求人数合計
        '
        Me.txt請求人数合計.CanGrow = False
        Me.txt請求人数合計.DataField = "請求人数合計"
        Me.txt請求人数合計.Height = 0.1614173!
        Me.txt請求人数合計.Left = 5.33189!
        Me.txt請求人数合計.Name = "txt請求人数合計"
        Me.txt請求人数合計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求人数合計.Text = "請求人数合計（名分）"
        Me.txt請求人数合計.Top = 0.07283465!
        Me.txt請求人数合計.Width = 1.165354!
        '
        'R_退職報償金請求内訳書
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7874016!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.51181!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差額請求, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求基礎階級名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名漢字, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求金額合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求人数合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
