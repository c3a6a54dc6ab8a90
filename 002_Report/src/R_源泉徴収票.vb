' Prints one withholding-slip page per row of a DataTable holding T_源泉徴収票 rows, using an unbound
' ActiveReports section report. Each constructor fills the shared table dt: from a database path,
' from a ready table, or from a DataSet. During a run, ReportStart resets rowIndex, DataInitialize
' registers the field names, and FetchData is then called repeatedly. Each FetchData call copies
' the row at rowIndex into those fields, lets Set左右表示 pick which copy the page is, and advances
' rowIndex until it signals EOF. ReportEnd disposes dt once the run ends.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Drawing.Color
Imports System.Linq
Imports System.Data

Partial Public Class R_源泉徴収票
    Inherits SectionReport

    ''' <summary>
    ''' Layout controls declared in this part of the class; Set左右表示 switches most of them on or off
    ''' per row, while Line15, Label8 and Label4 are not touched here.
    ''' </summary>
    Private WithEvents Line個人番号04 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号05 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号06 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号08 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号09 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line個人番号11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl法人番号02 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl法人番号01 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line法人番号12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号03 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号04 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号05 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号06 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号07 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号08 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号09 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号02 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号01 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl法人番号注意書 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl整理欄1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl整理欄2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt提出用 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line個人番号斜線大 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号斜線大 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt源泉徴収Ver As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line個人番号00 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line法人番号00 As GrapeCity.ActiveReports.SectionReportModel.Line

    ''' <summary>
    ''' Used only by the database-path constructor; selecting every column keeps 通し番号 in the table,
    ''' which Set左右表示 needs even though it is not a report field.
    ''' </summary>
    Private strSql As String = "SELECT * FROM T_源泉徴収票"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the whole table at construction time, so the connection is only needed here; the
    ''' Finally block disconnects whether or not the query succeeds.
    ''' </summary>
    Public Sub New(dbPath As String)
        InitializeComponent()

        strDBPath = dbPath
        Try
            'DBオープン
            db = New MdbAccess
            db.Connect(strDBPath)

            'データテーブル作成
            dt = db.Query(strSql)

        Catch ex As Exception
            Throw ex
        Finally
            'DBクローズ
            db.DisConnect()
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the caller's table itself rather than a copy, and ReportEnd disposes it, so the caller
    ''' should not use that table after the report has run.
    ''' </summary>
    Public Sub New(dt As DataTable)
        InitializeComponent()

        'データテーブル作成
        Me.dt = dt
    End Sub

    ''' <summary>
    ''' Reads the T_源泉徴収票 table from the DataSet and copies only the named columns into a new table.
    ''' </summary>
    Public Sub New(ds As DataSet)
        InitializeComponent()

        Dim dtTmp As DataTable = Nothing

        Try

            'データテーブル作成
            dtTmp = ds.Tables("T_源泉徴収票")

            ' Indexing a row by a column name that does not exist throws an ArgumentException, so
            ' every column listed here must be present in the source table.
            dt = (From rec源泉徴収票 In dtTmp _
                 Select New With {Key .通し番号 = rec源泉徴収票("通し番号") _
                                  , Key .退職年度 = rec源泉徴収票("退職年度") _
                                  , Key .氏名 = rec源泉徴収票("氏名") _
                                  , Key .郵便番号 = rec源泉徴収票("郵便番号") _
                                  , Key .住所1 = rec源泉徴収票("住所1") _
                                  , Key .住所2 = rec源泉徴収票("住所2") _
                                  , Key .支払金額 = rec源泉徴収票("支払金額") _
                                  , Key .源泉徴収税額 = rec源泉徴収票("源泉徴収税額") _
                                  , Key .退職所得控除額 = rec源泉徴収票("退職所得控除額") _
                                  , Key .勤続年数 = rec源泉徴収票("勤続年数") _
                                  , Key .就職年月日 = rec源泉徴収票("就職年月日") _
                                  , Key .退職年月日 = rec源泉徴収票("退職年月日") _
                                  , Key .支払者 = rec源泉徴収票("支払者") _
                                  , Key .支払者郵便番号 = rec源泉徴収票("支払者郵便番号") _
                                  , Key .支払者住所1 = rec源泉徴収票("支払者住所1") _
                                  , Key .支払者住所2 = rec源泉徴収票("支払者住所2") _
                                  , Key .支払者電話番号 = rec源泉徴収票("支払者電話番号") _
                         }).CopyToDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            If Not (dtTmp Is Nothing) Then
                dtTmp.Dispose()
                dtTmp = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Runs before the first FetchData call; FetchData writes to these fields by name, so any field
    ''' it fills must be added here first.
    ''' </summary>
    Private Sub R_源泉徴収票_DataInitialize(sender As Object, e As EventArgs) Handles Me.DataInitialize
        Try

            Fields.Add("勤続年数")
            Fields.Add("源泉徴収税額")
            Fields.Add("支払金額")
            Fields.Add("支払者")
            Fields.Add("支払者住所1")
            Fields.Add("支払者住所2")
            Fields.Add("支払者電話番号")
            Fields.Add("支払者郵便番号")
            Fields.Add("氏名")
            Fields.Add("就職年月日")
            Fields.Add("住所1")
            Fields.Add("住所2")
            Fields.Add("退職所得控除額")
            Fields.Add("退職年月日")
            Fields.Add("退職年度")
            Fields.Add("郵便番号")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The report engine keeps calling this handler, one record per call, until EOF is set. For
    ''' example, with a two-row table the calls at rowIndex 0 and 1 each produce a record, and the
    ''' third call ends the report.
    ''' </summary>
    Private Sub R_源泉徴収票_FetchData(sender As Object, eArgs As FetchEventArgs) Handles Me.FetchData

        Dim dr As DataRow = Nothing

        Try

            ' The bounds check is the only way the report stops; rowIndex is never reset except in
            ' ReportStart.
            If rowIndex < dt.Rows.Count Then

                dr = dt.Rows(rowIndex)

                Fields("勤続年数").Value = dr("勤続年数")
                Fields("源泉徴収税額").Value = dr("源泉徴収税額")
                Fields("支払金額").Value = dr("支払金額")
                Fields("支払者").Value = dr("支払者")
                Fields("支払者住所1").Value = dr("支払者住所1")
                Fields("支払者住所2").Value = dr("支払者住所2")
                Fields("支払者電話番号").Value = dr("支払者電話番号")
                Fields("支払者郵便番号").Value = dr("支払者郵便番号")
                Fields("氏名").Value = dr("氏名")
                Fields("就職年月日").Value = dr("就職年月日")
                Fields("住所1").Value = dr("住所1")
                Fields("住所2").Value = dr("住所2")
                Fields("退職所得控除額").Value = dr("退職所得控除額")
                Fields("退職年月日").Value = dr("退職年月日")
                Fields("退職年度").Value = dr("退職年度")
                Fields("郵便番号").Value = dr("郵便番号")

                ' Visibility is set while this row's record is being fetched, so each page shows
                ' the copy type of its own row.
                Set左右表示(dr)

                eArgs.EOF = False

                ' Advanced only after a row has been delivered, so no row is skipped or repeated.
                rowIndex += 1
            Else

                eArgs.EOF = True

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Releasing the table here means a report instance holds its data only until its first run
    ''' finishes.
    ''' </summary>
    Private Sub R_源泉徴収票_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        Try

            If Not (dt Is Nothing) Then
                dt.Dispose()
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Starts each run from the first row of dt.
    ''' </summary>
    Private Sub R_源泉徴収票_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        rowIndex = 0
    End Sub

    ''' <summary>
    ''' Turns the page into one of two copies depending on whether 通し番号 is even or odd. The two
    ''' flags are always opposite, so exactly one set of controls is shown.
    ''' </summary>
    Private Sub Set左右表示(dr As DataRow)
        Dim bln受給者交付用 As Boolean
        Dim bln税務署提出用 As Boolean

        ' For example, 通し番号 4 gives 4 Mod 2 = 0 and a 受給者交付用 page, while 7 gives 1 and a 税務署提出用
        ' page. A negative odd number gives -1, which also takes the Else branch. A null 通し番号
        ' makes CInt throw, and FetchData rethrows the exception.
        If CInt(dr("通し番号")) Mod 2 = 0 Then
            bln受給者交付用 = True
            bln税務署提出用 = False
            txt提出用.Value = "受給者交付用"
        Else
            bln受給者交付用 = False
            bln税務署提出用 = True

            txt提出用.Value = "税務署提出用"
        End If

        ' The individual-number grid lines, the corporate-number grid and its note, the 整理欄 box
        ' and the version label appear only on the 税務署提出用 copy.
        lbl個人番号.Visible = bln税務署提出用
        Line個人番号00.Visible = bln税務署提出用
        Line個人番号01.Visible = bln税務署提出用
        Line個人番号02.Visible = bln税務署提出用
        Line個人番号03.Visible = bln税務署提出用
        Line個人番号04.Visible = bln税務署提出用
        Line個人番号05.Visible = bln税務署提出用
        Line個人番号06.Visible = bln税務署提出用
        Line個人番号07.Visible = bln税務署提出用
        Line個人番号08.Visible = bln税務署提出用
        Line個人番号09.Visible = bln税務署提出用
        Line個人番号10.Visible = bln税務署提出用
        Line個人番号11.Visible = bln税務署提出用
        Line個人番号12.Visible = bln税務署提出用
        Line個人番号斜線小.Visible = bln税務署提出用

        lbl法人番号01.Visible = bln税務署提出用
        lbl法人番号02.Visible = bln税務署提出用
        Line法人番号00.Visible = bln税務署提出用
        Line法人番号01.Visible = bln税務署提出用
        Line法人番号02.Visible = bln税務署提出用
        Line法人番号03.Visible = bln税務署提出用
        Line法人番号04.Visible = bln税務署提出用
        Line法人番号05.Visible = bln税務署提出用
        Line法人番号06.Visible = bln税務署提出用
        Line法人番号07.Visible = bln税務署提出用
        Line法人番号08.Visible = bln税務署提出用
        Line法人番号09.Visible = bln税務署提出用
        Line法人番号10.Visible = bln税務署提出用
        Line法人番号11.Visible = bln税務署提出用
        Line法人番号12.Visible = bln税務署提出用
        Line法人番号13.Visible = bln税務署提出用
        lbl法人番号注意書.Visible = bln税務署提出用

        Shp整理欄.Visible = bln税務署提出用
        lbl整理欄.Visible = bln税務署提出用
        lbl整理欄1.Visible = bln税務署提出用
        lbl整理欄2.Visible = bln税務署提出用
        Line整理欄01.Visible = bln税務署提出用
        Line整理欄02.Visible = bln税務署提出用


        Me.txt源泉徴収Ver.Visible = bln税務署提出用

        ' On the 受給者交付用 copy the large diagonal lines are shown in place of the hidden number
        ' grids.
        Me.Line個人番号斜線大.Visible = bln受給者交付用
        Me.Line法人番号斜線大.Visible = bln受給者交付用


    End Sub


End Class
