' Lays out a declaration form for retirement income as an ActiveReports section report and
' supplies its rows through the dt field as a DataTable. Each constructor that takes data first
' runs InitializeComponent and then fills dt in one of three ways: by querying the T_受給申告書 table
' of an Access file, by taking a ready table as it is, or by projecting the T_受給申告書 table of a
' DataSet onto a fixed set of columns. When the report starts, the DataInitialize handler
' registers one field per expected column. The field names and the column names in dt must
' therefore agree character for character. The constructor without parameters builds the controls
' and leaves dt unset.
Partial Public Class R_退職所得受給申告書
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label103 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label104 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label105 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label106 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label107 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label108 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label109 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label110 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label111 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label112 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label113 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label114 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label115 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label116 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label117 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label118 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label119 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label120 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label121 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label122 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label125 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label126 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label127 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label128 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label129 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label130 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label123 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label132 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label133 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label134 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label135 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label136 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label124 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label131 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label137 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label138 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt役員勤務年数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt特定期間有 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label140 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label141 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label142 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label143 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label144 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt特定期間無 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    '宣言
    Dim strSql As String = "SELECT * FROM T_受給申告書"

    ''' <summary>
    ''' Builds the controls only, and dt is not filled here, so rows have to reach the report by
    ''' some other means before it runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal dbPath As String)
        Me.InitializeComponent()
        Me.strDBPath = dbPath

        ' The connection is opened, queried and closed within this one block, so no connection
        ' stays open once construction ends.
        Try
            'Access接続
            db = New MdbAccess
            db.Connect(strDBPath)

            ' Because strSql selects every column, dt carries the table's own column names, and
            ' those names are what the fields registered in DataInitialize are matched against.
            dt = db.Query(strSql)

        Catch ex As Exception
            ' Rethrowing passes any connection or query failure to the caller, so construction
            ' fails instead of returning a report without rows.
            Throw ex
        Finally
            ' This runs on success and on failure alike, so the connection is closed even when
            ' Query throws.
            db.DisConnect()
        End Try

    End Sub

    Public Sub New(ByVal dt As DataTable)
        Me.InitializeComponent()
        ' The caller's table is stored by reference and not copied, so any later change the caller
        ' makes to it is seen by the report.
        Me.dt = dt
    End Sub

    ''' <summary>
    ''' Rebuilds the rows from a DataSet and keeps only the 18 columns that the report registers as
    ''' fields.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet)
        Me.InitializeComponent()
        Dim dtTemp As DataTable = Nothing

        Try
            dtTemp = ds.Tables("T_受給申告書")

            ' The projection renames 支払者所在地1 and 支払者所在地2, which use a half-width digit in the
            ' source table, to 支払者所在地１ and 支払者所在地２ with a full-width digit, so they match the
            ' names added in DataInitialize. Every other column keeps its name. Values are read as
            ' Object, so their types pass through unchanged.
            Dim dataQuery = From row As DataRow In dtTemp _
            Select _
                勤務年数 = row("勤務年数"), _
                作成年度 = row("作成年度"), _
                団員住所1 = row("団員住所1"), _
                団員住所2 = row("団員住所2"), _
                団員郵便番号 = row("団員郵便番号"), _
                団員氏名 = row("団員氏名"), _
                支払者所在地１ = row("支払者所在地1"), _
                支払者所在地２ = row("支払者所在地2"), _
                支払者団体名称 = row("支払者団体名称"), _
                支払者郵便番号 = row("支払者郵便番号"), _
                至勤務期間 = row("至勤務期間"), _
                自勤務期間 = row("自勤務期間"), _
                退職年月日 = row("退職年月日"), _
                自特定勤務期間 = row("自特定勤務期間"), _
                至特定勤務期間 = row("至特定勤務期間"), _
                役員勤務年数 = row("役員勤務年数"), _
                特定期間有 = row("特定期間有"), _
                特定期間無 = row("特定期間無")

            ' LINQ queries run lazily, and CopyToDataTable is what actually reads dtTemp. It does
            ' so here, before the Finally block disposes dtTemp, so dt ends up holding a new table
            ' with its own copied rows.
            Dim tempDt As DataTable = dataQuery.CopyToDataTable
            dt = tempDt

        Catch ex As Exception
            ' Any failure, such as a column missing from the source table, reaches the caller, and
            ' dt keeps whatever value it had before.
            Throw ex
        Finally

            ' dtTemp is still Nothing if the table lookup itself threw, which is why it is checked
            ' before being disposed.
            If dtTemp IsNot Nothing Then
                dtTemp.Dispose()
                dtTemp = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' レポートイベント時作成メソッド
    ''' </summary>
    ''' <param name="sender">システム</param>
    ''' <param name="e">システム</param>
    ''' <remarks></remarks>
    Private Sub R_退職所得受給申告書_DataInitialize(sender As Object, e As System.EventArgs) Handles MyBase.DataInitialize
        ' ActiveReports raises DataInitialize before it reads any data, so fields registered here
        ' exist in time to be bound to the columns of the data source by name.
        Try

            'フィールドの設定
            Fields.Add("勤務年数") '勤続年数1
            Fields.Add("作成年度")
            Fields.Add("支払者所在地１")
            Fields.Add("支払者所在地２")
            Fields.Add("支払者団体名称")
            Fields.Add("支払者郵便番号")
            Fields.Add("至勤務期間") '退職所得の受給に関する申告書
            Fields.Add("自勤務期間") '退職所得の受給に関する申告書
            Fields.Add("退職年月日")
            Fields.Add("団員住所1") '団員住所
            Fields.Add("団員住所2")
            Fields.Add("団員郵便番号")
            Fields.Add("団員氏名")
            Fields.Add("自特定勤務期間")
            Fields.Add("至特定勤務期間")
            Fields.Add("役員勤務年数")
            Fields.Add("特定期間有")
            Fields.Add("特定期間無")

        Catch ex As Exception
            ' An error while adding fields, such as registering the same name twice, is passed on
            ' to whatever started the report run.
            Throw ex
        End Try
    End Sub

End Class
