' Overrides disposal for this ActiveReports section report, passing the disposing flag straight to
' the base class.
Imports GrapeCity.ActiveReports

Partial Public Class R_個人別調書
    Inherits SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
