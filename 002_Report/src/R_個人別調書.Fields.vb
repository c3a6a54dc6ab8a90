' Declares this report's shared fields: a database path, an MdbAccess instance, a DataTable and a
' row index.
Imports GrapeCity.ActiveReports

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class R_個人別調書
    Inherits GrapeCity.ActiveReports.SectionReport

    Dim strDBPath As String
    Dim db As MdbAccess
    Dim dt As DataTable
    Dim rowIndex As Integer

End Class
