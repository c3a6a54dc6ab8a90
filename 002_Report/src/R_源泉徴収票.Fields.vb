' Holds the state that the rest of this report class shares: a database path, an access object, a
' loaded data table and a row counter.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class R_源泉徴収票
    Inherits GrapeCity.ActiveReports.SectionReport

    Private strDBPath As String                       'DBパス
    Private db As MdbAccess                           'accessDB用
    Private dt As DataTable                           'データテーブル
    Private rowIndex As Integer                      '取得レコード数


    ''' <summary>
    ''' Hands all cleanup to the base SectionReport's Dispose.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
