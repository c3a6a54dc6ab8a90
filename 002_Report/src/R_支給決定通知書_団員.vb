''' <summary>
''' Fills one notice per table row for an event-driven report, formatting the transfer date in the
''' Japanese era calendar and the reward amount as yen. The constructors produce the shared
''' DataTable dt in one of three ways: querying the database at a path, taking a table as given, or
''' projecting a named table out of a DataSet. The send number and date passed in are kept and
''' stamped on every row. DataInitialize registers the bound fields, and ReportStart resets
''' rowIndex. FetchData then copies one row per call into those fields until the rows run out, and
''' ReportEnd releases dt.
''' </summary>
Public Class R_支給決定通知書_団員
    ''' <summary>
    ''' Reads every column of the notice table; only the database-path constructor runs it.
    ''' </summary>
    Private strSql As String = "SELECT * FROM T_支給決定通知書"
    Private strDBPath As String
    Private strSendNum As String
    Private strSendDate As String

    Public Sub New()

        InitializeComponent()

    End Sub
    Public Sub New(ByVal dbPath As String, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")

        'デザイナーのPrivateプロシージャを呼び出す
        InitializeComponent()

        Me.strDBPath = dbPath
        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate

        ' The connection is opened, queried and then closed in Finally, so it is released whether
        ' the query succeeds or throws.
        Try
            db = New MdbAccess
            db.Connect(Me.strDBPath)

            dt = db.Query(strSql)

        Catch ex As Exception

            Throw ex

        Finally
            db.DisConnect()
        End Try
    End Sub
    ''' <summary>
    ''' Only the reference is stored, so ReportEnd will dispose this same table object the caller
    ''' passed in.
    ''' </summary>
    Public Sub New(ByVal dt As DataTable, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")

        'デザイナーのPrivateプロシージャを呼び出す
        InitializeComponent()

        Me.dt = dt
        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate

    End Sub
    Public Sub New(ByVal ds As DataSet, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")
        Dim wk_dt As DataTable = Nothing

        'デザイナーのPrivateプロシージャを呼び出す
        InitializeComponent()

        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate

        Try
            ' Each listed column is read by name, so a source row without one of these columns
            ' makes the projection throw.
            wk_dt = ds.Tables("T_支給決定通知書")
            dt = (From rec通知書 In wk_dt
                  Select 調書証明団体コード = rec通知書("調書証明団体コード"),
                          受付番号 = rec通知書("受付番号"),
                          調書番号 = rec通知書("調書番号"),
                          調書証明団体名 = rec通知書("調書証明団体名"),
                          調書証明団体長名 = rec通知書("調書証明団体長名"),
                          調書証明団体郵便番号 = rec通知書("調書証明団体郵便番号"),
                          調書証明団体住所1 = rec通知書("調書証明団体住所1"),
                          調書証明団体住所2 = rec通知書("調書証明団体住所2"),
                          組合名 = rec通知書("組合名"),
                          組合管理者名 = rec通知書("組合管理者名"),
                          氏名 = rec通知書("氏名"),
                          郵便番号 = rec通知書("郵便番号"),
                          住所1 = rec通知書("住所1"),
                          住所2 = rec通知書("住所2"),
                          退職年度 = rec通知書("退職年度"),
                          退職年月日 = rec通知書("退職年月日"),
                          支給基礎階級 = rec通知書("支給基礎階級"),
                          勤務年数 = rec通知書("勤務年数"),
                          退職報償金 = rec通知書("退職報償金"),
                          金融機関名 = rec通知書("金融機関名"),
                          支店名 = rec通知書("支店名"),
                          預金種目 = rec通知書("預金種目"),
                          口座番号 = rec通知書("口座番号"),
                          口座名義人名 = rec通知書("口座名義人名"),
                          振込日 = rec通知書("振込日"),
                          宛名氏名 = rec通知書("宛名氏名")).CopyToDataTable()

        Catch ex As Exception

            Throw ex

        Finally
            ' This disposes the table taken from the caller's DataSet, not the projected dt that
            ' the report goes on to use.
            If wk_dt IsNot Nothing Then wk_dt.Dispose() : wk_dt = Nothing
        End Try
    End Sub
#Region "テーブル定義"
    ''' <summary>
    ''' db is used only inside the database-path constructor, while dt is shared by every handler
    ''' below.
    ''' </summary>
    Dim db As MdbAccess = Nothing
    ''' <summary>
    ''' It stays Nothing under the parameterless constructor, and FetchData needs it to have been
    ''' set.
    ''' </summary>
    Dim dt As DataTable = Nothing
#End Region

    '-----------------------------------------------------------------------------
    'データの初期化
    '-----------------------------------------------------------------------------
    Private Sub R_支給決定通知書_団員_DataInitialize(sender As Object, e As EventArgs) Handles Me.DataInitialize
        Try
            'フィールドの初期化を行う
            Me.Fields.Add("宛名氏名")
            Me.Fields.Add("勤務年数")
            Me.Fields.Add("金融機関名")
            Me.Fields.Add("口座番号")
            Me.Fields.Add("口座名義人名")
            Me.Fields.Add("支給基礎階級")
            Me.Fields.Add("支店名")
            Me.Fields.Add("氏名")
            Me.Fields.Add("住所1")
            Me.Fields.Add("住所2")
            Me.Fields.Add("振込日")
            Me.Fields.Add("組合管理者名")
            Me.Fields.Add("組合名")
            Me.Fields.Add("退職報償金")
            Me.Fields.Add("[@発信日]")
            Me.Fields.Add("[@発信番号]")
            Me.Fields.Add("郵便番号")
            Me.Fields.Add("預金種目")

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '-----------------------------------------------------------------------------
    'データの取得
    '-----------------------------------------------------------------------------
    Private rowIndex As Integer
    ''' <summary>
    ''' Called repeatedly during the run. Each call either loads the row at rowIndex and advances,
    ''' or sets EOF to end the report.
    ''' </summary>
    Private Sub R_支給決定通知書_団員_FetchData(sender As Object, eArgs As FetchEventArgs) Handles Me.FetchData
        Dim dr As DataRow = Nothing

        Try
            ' Once rowIndex reaches the row count, EOF is signalled. An empty table ends the
            ' report on the first call.
            If rowIndex < dt.Rows.Count Then
                dr = dt.Rows(rowIndex)
                Me.Fields("宛名氏名").Value = dr("宛名氏名")                '宛名氏名
                Me.Fields("勤務年数").Value = dr("勤務年数")                '勤務年数
                Me.Fields("金融機関名").Value = dr("金融機関名")            '金融機関名
                Me.Fields("口座番号").Value = dr("口座番号")                '口座番号
                Me.Fields("口座名義人名").Value = dr("口座名義人名")         '口座名義人名
                Me.Fields("支給基礎階級").Value = dr("支給基礎階級")         '支給基礎階級
                Me.Fields("支店名").Value = dr("支店名")                     '支店名
                Me.Fields("氏名").Value = dr("氏名")                         '氏名
                Me.Fields("住所1").Value = dr("住所1")                       '住所1
                Me.Fields("住所2").Value = dr("住所2")                       '住所2
                ' A null transfer date prints as blank instead of failing in CDate.
                If IsDBNull(dr("振込日")) Then
                    Me.Fields("振込日").Value = ""
                Else
                    ' The gg specifier gives the era name and yy the two-digit year within the
                    ' era, so a date in an era's first year prints as the era name followed by
                    ' 01年.
                    Me.Fields("振込日").Value = ConvertToJpnCalendar(CDate(dr("振込日")), "ggyy年MM月dd日")                    '振込日
                End If
                Me.Fields("組合管理者名").Value = dr("組合管理者名")          '組合管理者名
                Me.Fields("組合名").Value = dr("組合名")                      '組合名
                ' A null reward prints as blank, because CInt would throw on DBNull.
                If IsDBNull(dr("退職報償金")) Then
                    Me.Fields("退職報償金").Value = ""                            '退職報償金
                Else
                    ' The amount is converted to an integer and then grouped. For example, 1234567
                    ' becomes 1,234,567円.
                    Me.Fields("退職報償金").Value = CInt(dr("退職報償金")).ToString("#,0") + "円"                '退職報償金
                End If

                ' The same send date and number go on every row of the run.
                Me.Fields("[@発信日]").Value = strSendDate                   '発信日
                Me.Fields("[@発信番号]").Value = strSendNum                   '発信番号
                Me.Fields("郵便番号").Value = dr("郵便番号")                 '郵便番号
                Me.Fields("預金種目").Value = dr("預金種目")                         '預金種目


                ' 印刷位置
                eArgs.EOF = False
                ' Advancing only after the row is filled means the next FetchData call reads the
                ' following row.
                rowIndex += 1
            Else
                eArgs.EOF = True

            End If
        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '-----------------------------------------------------------------------------
    'レポートの後始末
    '-----------------------------------------------------------------------------
    Private Sub R_支給決定通知書_団員_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        Try
            ' The table is released once printing ends, and dt is cleared so it is not disposed
            ' twice.
            If dt IsNot Nothing Then dt.Dispose() : dt = Nothing

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '-----------------------------------------------------------------------------
    'レポートの初期処理
    '-----------------------------------------------------------------------------
    Private Sub R_支給決定通知書_団員_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        ' 印刷行を初期化する
        rowIndex = 0

    End Sub


    ''' <summary>
    ''' Builds a ja-JP culture whose calendar is replaced with JapaneseCalendar, so the format
    ''' string renders era-based years instead of Gregorian years.
    ''' </summary>
    Private Function ConvertToJpnCalendar(myDate As DateTime, strFormat As String) As String

        Try
            '和暦を出力するための定数
            Dim ci As New System.Globalization.CultureInfo("ja-JP")
            Dim jpCal As New System.Globalization.JapaneseCalendar()
            ci.DateTimeFormat.Calendar = jpCal

            If IsDBNull(myDate) Then
                Return ""
            Else
                Return myDate.ToString(strFormat, ci)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
