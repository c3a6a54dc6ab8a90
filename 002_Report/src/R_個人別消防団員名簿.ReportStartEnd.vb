' Resets the shared row counter when the report starts and disposes the shared data table when it
' ends, so each run begins at row zero and releases its data afterwards.
Partial Public Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport

    Private Sub R_個人別消防団員名簿_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            If dt IsNot Nothing Then
                dt.Dispose()
                ' Clearing the field makes a repeated ReportEnd skip disposal.
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub R_個人別消防団員名簿_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rowIndex = 0
    End Sub

End Class
