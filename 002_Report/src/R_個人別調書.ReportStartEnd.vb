' Resets rowIndex to zero when the report starts, and disposes and clears the dt field when it
' ends.
Partial Public Class R_個人別調書
    Inherits GrapeCity.ActiveReports.SectionReport

    Private Sub R_個人別調書_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
        Try
            If Not dt Is Nothing Then
                dt.Dispose()
                ' Clearing the reference makes the Nothing check skip a second Dispose if
                ' ReportEnd runs again.
                dt = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub R_個人別調書_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        rowIndex = 0
    End Sub

End Class
