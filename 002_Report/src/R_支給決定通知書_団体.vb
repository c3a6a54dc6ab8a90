' An ActiveReports report that prints one detail record per row of notice data, showing recipient,
' retirement and payment details. A constructor loads a DataTable into dt in one of three ways: by
' querying the database through MdbAccess, by taking a table as given, or by projecting the named
' columns out of the "T_支給決定通知書" table of a DataSet. When the report runs, ReportStart resets
' rowIndex. DataInitialize registers the fields. FetchData then copies one row per call into those
' fields until it signals EOF, and ReportEnd disposes the table. The sending number and date
' passed at construction are written onto every record.
Imports System.Data
Imports GrapeCity.ActiveReports

Public Class R_支給決定通知書_団体
#Region "メンバー変数領域"
    ''' <summary>
    ''' Reads every row ordered by 受付番号, so rows of one notice come together for the grouping.
    ''' </summary>
    Private strSql As String = "SELECT * FROM T_支給決定通知書 ORDER BY 受付番号"
    Private strDBPath As String
    Private strSendNum As String    '発信番号
    Private strSendDate As String   '発信日
    Private db As MdbAccess = Nothing
    Private dt As DataTable = Nothing
    Private rowIndex As Integer     'データ行
#End Region

#Region "コンストラクタ"
    Public Sub New()
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
    End Sub

    Public Sub New(ByVal dbPath As String, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        strDBPath = dbPath
        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate
        ' The connection is closed in Finally whether the query succeeds or throws, so the rows
        ' FetchData reads later come from dt alone.
        Try
            db = New MdbAccess
            db.Connect(strDBPath)
            dt = db.Query(strSql)
        Catch ex As Exception
            Throw ex
        Finally
            db.DisConnect()
        End Try
    End Sub

    Public Sub New(ByVal dt As DataTable, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        Me.dt = dt
        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate
    End Sub

    Public Sub New(ByVal ds As DataSet, Optional ByVal strSendNum As String = "", Optional ByVal strSendDate As String = "")
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        Me.strSendNum = strSendNum
        Me.strSendDate = strSendDate
        Dim dt2 As DataTable = Nothing
        Try
            dt2 = ds.Tables("T_支給決定通知書")
            ' Each named column must exist in the source table, or the lookup throws. That
            ' exception is rethrown to the caller.
            Dim query = From rec通知書 As DataRow In dt2
                Select
                    調書証明団体コード = rec通知書("調書証明団体コード"),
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
                    宛名氏名 = rec通知書("宛名氏名")
            dt = query.CopyToDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' The projected rows have already been placed in dt, so dt does not depend on dt2
            ' after this point.
            If dt2 IsNot Nothing Then
                dt2.Dispose()
                dt2 = Nothing
            End If
        End Try
    End Sub


#End Region

#Region "レポートイベント"
    'データ初期化
    Private Sub R_支給決定通知書_団体_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            '計算式でアクセスしているフィールドはFields.Addしておく
            Fields.Add("[@調書証明団体長名]")
            Fields.Add("[@発信日]")
            Fields.Add("[@発信番号]")
            Fields.Add("組合管理者名")
            Fields.Add("組合名")
            Fields.Add("調書証明団体住所1")
            Fields.Add("調書証明団体住所2")
            Fields.Add("調書証明団体名")
            Fields.Add("調書証明団体郵便番号")
            Fields.Add("受付番号")
            Fields.Add("勤務年数")
            Fields.Add("支給基礎階級")
            Fields.Add("氏名")
            Fields.Add("振込日")
            Fields.Add("退職年月日")
            Fields.Add("退職報償金")
            Fields.Add("退職報償金合計用")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub R_支給決定通知書_団体_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs) Handles Me.FetchData
        Dim rec通知書 As DataRow = Nothing
        Try
            ' rowIndex decides when the data ends. With 3 rows, calls at rowIndex 0, 1 and 2 each
            ' supply a record, and the fourth call sets EOF to stop the detail loop.
            If rowIndex < dt.Rows.Count Then
                rec通知書 = dt.Rows(rowIndex)
                ' The recipient's head name is shown with four spaces and the honorific 様
                ' appended.
                Fields("[@調書証明団体長名]").Value = rec通知書("調書証明団体長名") & "    様"
                Fields("[@発信日]").Value = strSendDate
                Fields("[@発信番号]").Value = strSendNum
                Fields("組合管理者名").Value = rec通知書("組合管理者名")
                Fields("組合名").Value = rec通知書("組合名")
                Fields("調書証明団体住所1").Value = rec通知書("調書証明団体住所1")
                Fields("調書証明団体住所2").Value = rec通知書("調書証明団体住所2")
                Fields("調書証明団体名").Value = rec通知書("調書証明団体名")
                Fields("調書証明団体郵便番号").Value = rec通知書("調書証明団体郵便番号")
                Fields("受付番号").Value = rec通知書("受付番号")
                Fields("勤務年数").Value = rec通知書("勤務年数")
                Fields("支給基礎階級").Value = rec通知書("支給基礎階級")
                Fields("氏名").Value = rec通知書("氏名")
                ' A null transfer date prints blank. Otherwise, for example, 2020-04-01 becomes
                ' 令和02年4月1日 under the ggyy年M月d日 format.
                If IsDBNull(rec通知書("振込日")) Then
                    Fields("振込日").Value = ""
                Else
                    Fields("振込日").Value = ConvertToJpnCalendar(CDate(rec通知書("振込日")), "ggyy年M月d日")
                End If
                Fields("退職年月日").Value = rec通知書("退職年月日")
                ' The display field is text, while 退職報償金合計用 keeps a numeric copy that can be
                ' summed. A null amount prints blank and adds 0. For example, 1234567 shows as
                ' "1,234,567円" and adds 1234567. CInt throws for amounts outside the Integer
                ' range.
                If IsDBNull(rec通知書("退職報償金")) Then
                    Fields("退職報償金").Value = ""
                    Fields("退職報償金合計用").Value = 0
                Else
                    Fields("退職報償金").Value = CInt(rec通知書("退職報償金")).ToString("#,0") & "円"
                    Fields("退職報償金合計用").Value = CInt(rec通知書("退職報償金"))
                End If

                eArgs.EOF = False
                ' Advancing only after a row is filled keeps the next call on the following row.
                rowIndex += 1
            Else
                eArgs.EOF = True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub R_支給決定通知書_団体_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            ' After this, the instance holds no data, so running the same instance again would
            ' find dt set to Nothing in FetchData.
            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub R_支給決定通知書_団体_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Resetting here makes every run start from the first row, even if an earlier run advanced
        ' the index.
        rowIndex = 0
    End Sub

#End Region

#Region "ローカル関数"
    ' 和暦表記変換関数
    Private Function ConvertToJpnCalendar(ByVal myDate As DateTime, ByVal strFormat As String) As String
        Dim ConvertDate As String
        Try
            '和暦取得
            Dim cultureInfo As New System.Globalization.CultureInfo("ja-JP")
            Dim dateInfo As New System.Globalization.JapaneseCalendar
            ' Setting JapaneseCalendar on this culture's format makes "gg" print the era name and
            ' "yy" the year within that era, rather than the Gregorian year.
            cultureInfo.DateTimeFormat.Calendar = dateInfo

            If IsDBNull(myDate) Then
                Return ""
            End If
            ConvertDate = myDate.ToString(strFormat, cultureInfo)

        Catch ex As Exception
            Throw ex
        End Try

        Return ConvertDate
    End Function
#End Region
End Class
