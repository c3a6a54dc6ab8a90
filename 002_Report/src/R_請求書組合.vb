' Feeds the rows of an invoice table into an ActiveReports section report as unbound fields. A
' DataTable is obtained by one of the constructors: read through MdbAccess from a database path,
' taken as given, or projected from a DataSet's T_請求書 table. At run time ReportStart resets the
' row cursor and DataInitialize registers the field names. FetchData then copies one row per call
' into those fields, showing dates in the Japanese era calendar and counts with thousands
' separators, until it signals EOF. ReportEnd disposes the table, so dt and rowIndex are the state
' shared across these events.
Imports GrapeCity
Imports GrapeCity.ActiveReports.Document

Public Class R_請求書組合

    ''' <summary>
    ''' Used only by the database-path constructor, and it loads every column and row of the invoice
    ''' table.
    ''' </summary>
    Private strSql As String = "SELECT * FROM T_請求書"
    Private strDBPath As String
    Private strVersion As String
    Private db As MdbAccess = Nothing
    ''' <summary>
    ''' Rows read by FetchData; it is assigned by a constructor and disposed and cleared in
    ''' ReportEnd.
    ''' </summary>
    Private dt As DataTable = Nothing
    ''' <summary>
    ''' Zero-based index of the next row FetchData hands to the report.
    ''' </summary>
    Private rowIndex As Integer

    '***************************************************************************************************************
    '* 機　能：レポートオブジェクトを初期化する
    '***************************************************************************************************************
    Public Sub New()
        ' Leaves dt and strVersion unset.
        MyBase.New()
        InitializeComponent()
    End Sub

    '***************************************************************************************************************
    '* 機　能：レポートオブジェクトを初期化する
    '***************************************************************************************************************
    Public Sub New(ByVal dbPath As String, Optional ByVal strVer As String = "")
        MyBase.New()
        InitializeComponent()
        strDBPath = dbPath
        strVersion = strVer

        Try
            db = New Report.MdbAccess
            ' The Finally block disconnects whether or not the query succeeded, and the returned
            ' table is kept in dt after the connection closes.
            db.Connect(strDBPath)
            dt = db.Query(strSql)
        Catch ex As Exception
            Throw ex
        Finally
            db.DisConnect()
        End Try
    End Sub

    Public Sub New(ByVal dt As DataTable, Optional ByVal strVer As String = "")
        MyBase.New()
        InitializeComponent()
        ' The caller's table is stored itself rather than copied, so ReportEnd disposes the
        ' caller's table when the report finishes.
        Me.dt = dt
        Me.strVersion = strVer
    End Sub
    Public Sub New(ByVal ds As DataSet, Optional ByVal strVer As String = "")
        MyBase.New()
        Dim dt As DataTable = Nothing
        InitializeComponent()
        strVersion = strVer
        Try
            dt = ds.Tables("T_請求書")
            ' Projects a fixed set of 19 columns by name, so a source row lacking any of them
            ' makes the DataRow indexer throw.
            Dim qry = From rec請求書 In dt
                       Select 識別コード = rec請求書("識別コード"), _
                              請求書番号 = rec請求書("請求書番号"), _
                              作成年月日 = rec請求書("作成年月日"), _
                              請求年月日 = rec請求書("請求年月日"), _
                              証明年月日 = rec請求書("証明年月日"), _
                              請求金額合計 = rec請求書("請求金額合計"), _
                              請求人数合計 = rec請求書("請求人数合計"), _
                              差額請求フラグ = rec請求書("差額請求フラグ"), _
                              請求団体コード = rec請求書("請求団体コード"), _
                              役職名 = rec請求書("役職名"), _
                              氏名 = rec請求書("氏名"), _
                              調書証明団体コード = rec請求書("調書証明団体コード"), _
                              所在地1 = rec請求書("所在地1"), _
                              所在地2 = rec請求書("所在地2"), _
                              名称 = rec請求書("名称"), _
                              責任者役職 = rec請求書("責任者役職"), _
                              責任者氏名 = rec請求書("責任者氏名"), _
                              印刷日 = rec請求書("印刷日"), _
                              作成年度 = rec請求書("作成年度")

            ' The new table goes to the field Me.dt. The local dt shadows that field and refers to
            ' the DataSet's own table, which the Finally block disposes.
            Me.dt = CustomLINQtoDataSetMethods.CopyToDataTable(qry)
        Catch ex As Exception
            Throw ex
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
        End Try
    End Sub

    Private Sub R_請求書組合_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' ReportStart runs before any FetchData, so each run starts again from the first row.
        rowIndex = 0
    End Sub

    Private Sub R_請求書組合_DataInitialize(sender As Object, e As EventArgs) Handles MyBase.DataInitialize
        Try
            ' Registers the unbound field names that FetchData writes by name, and every field
            ' assigned there needs a matching entry here.
            Me.Fields.Add("バージョン")
            Me.Fields.Add("印刷日")
            Me.Fields.Add("差額請求")
            Me.Fields.Add("氏名")
            Me.Fields.Add("氏名")
            Me.Fields.Add("所在地1")
            Me.Fields.Add("所在地2")
            Me.Fields.Add("証明年月日")
            Me.Fields.Add("請求金額合計")
            Me.Fields.Add("請求書番号")
            Me.Fields.Add("請求人数合計")
            Me.Fields.Add("請求団体コード")
            Me.Fields.Add("請求年月日")
            Me.Fields.Add("責任者氏名")
            Me.Fields.Add("責任者役職")
            Me.Fields.Add("調書証明団体コード")
            Me.Fields.Add("名称")
            Me.Fields.Add("役職名")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    '################################################################################################################
    '# イベント：FetchDataイベント
    '# 機能　　：詳細フィールドのデータ割り当て
    '# 備考　　：
    '################################################################################################################
    Private Sub R_請求書組合_FetchData(sender As Object, eArgs As ActiveReports.SectionReport.FetchEventArgs) Handles MyBase.FetchData
        Dim rec請求書 As DataRow = Nothing

        Try
            ' One row is supplied per call. Once rowIndex equals the row count, EOF ends the
            ' detail data, and an empty table sets EOF on the first call so no detail records
            ' print.
            If (rowIndex < dt.Rows.Count) Then
                '### データをセット ###
                rec請求書 = dt.Rows(rowIndex)

                '### バージョン ###
                Me.Fields.Item("バージョン").Value = strVersion
                '### 印刷日 ###
                Me.Fields.Item("印刷日").Value = rec請求書("印刷日")
                '### 差額請求 ###
                Me.Fields.Item("差額請求").Value = IIf(rec請求書("差額請求フラグ"), "[差額請求]", "")
                '### 氏名 ###
                Me.Fields.Item("氏名").Value = rec請求書("氏名")

                '### 所在地1 ###
                Me.Fields.Item("所在地1").Value = rec請求書("所在地1")
                '### 所在地2 ###
                Me.Fields.Item("所在地2").Value = rec請求書("所在地2")
                '### 証明年月日 ###
                If IsDBNull(rec請求書("証明年月日")) OrElse rec請求書("証明年月日") = "" Then
                    Me.Fields.Item("証明年月日").Value = ""
                Else
                    Me.Fields.Item("証明年月日").Value = ConvertToJpnCalendar(rec請求書("証明年月日"), "ggy年M月d日")
                End If

                '### 請求金額合計 ###
                Me.Fields.Item("請求金額合計").Value = CInt(rec請求書("請求金額合計")).ToString("#,0")

                '### 請求書番号 ###
                Me.Fields.Item("請求書番号").Value = rec請求書("請求書番号")
                '### 請求人数合計 ###
                Me.Fields.Item("請求人数合計").Value = CInt(rec請求書("請求人数合計")).ToString("#,0")

                '### 請求団体コード ###
                Me.Fields.Item("請求団体コード").Value = rec請求書("請求団体コード")

                '### 請求年月日 ###
                If IsDBNull(rec請求書("請求年月日")) OrElse rec請求書("請求年月日") = "" Then
                    Me.Fields.Item("請求年月日").Value = ""
                Else
                    Me.Fields.Item("請求年月日").Value = ConvertToJpnCalendar(rec請求書("請求年月日"), "ggy年M月d日")
                End If
                '### 責任者氏名 ###
                Me.Fields.Item("責任者氏名").Value = rec請求書("責任者氏名")
                '### 責任者役職 ###
                Me.Fields.Item("責任者役職").Value = rec請求書("責任者役職")
                '### 調書証明団体コード ###
                Me.Fields.Item("調書証明団体コード").Value = rec請求書("調書証明団体コード")
                '### 名称 ###
                Me.Fields.Item("名称").Value = rec請求書("名称")
                '### 役職名 ###
                Me.Fields.Item("役職名").Value = rec請求書("役職名")

                ' EOF False tells the report a record was supplied. The index advances after the
                ' fields are filled, so the next call reads the following row.
                eArgs.EOF = False

                rowIndex += 1
            Else
                eArgs.EOF = True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub R_請求書組合_ReportEnd(sender As Object, e As EventArgs) Handles MyBase.ReportEnd
        Try
            If dt IsNot Nothing Then
                ' Releases the table after the last page, including a table passed in by the
                ' caller.
                dt.Dispose()
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    '################################################################################################################
    '# 機能　　：西暦を和暦に変換する
    '# 備考　　：
    '################################################################################################################
    Private Function ConvertToJpnCalendar(ByVal myDate As DateTime, ByVal strFormat As String) As String
        Try
            '和暦へ変換
            Dim ci As New System.Globalization.CultureInfo("ja-JP")
            Dim jpnCalendar As New System.Globalization.JapaneseCalendar
            ci.DateTimeFormat.Calendar = jpnCalendar
            If IsDBNull(myDate) Then
                ConvertToJpnCalendar = ""
            Else
                ConvertToJpnCalendar = myDate.ToString(strFormat, ci)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
