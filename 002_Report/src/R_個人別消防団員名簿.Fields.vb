' Holds this SectionReport's shared state for its other partial parts: a database path, an
' MdbAccess object, a DataTable and an integer row position.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports GrapeCity.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport

    '基本となるSQL文
    '参照するデータベースのパス(任意)
    Private strDBPath As String
    Private db As MdbAccess
    Private dt As DataTable
    Private rowIndex As Integer

End Class
