''' <summary>
''' The preview window of ReportAccess: shows the document handed to Viewer1, titled with the document's name.
''' </summary>
Public Class frmViewer

    Private Sub frmViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Viewer1.Document IsNot Nothing AndAlso Viewer1.Document.Name <> "" Then
            Me.Text = Viewer1.Document.Name
        End If
    End Sub

End Class
