Imports System.Reflection
Imports 請求システム

''' <summary>
''' What the test classes share: forms opened as the program opens them (their default instances), the brigade
''' file's rows read and written through MdbAccess, and the globals reset after a test.
''' </summary>
Friend Module TestSupport

    ''' <summary>The form's default instance (My.Forms).</summary>
    Function DefaultForm(name As String) As Form
        Return DirectCast(CallByName(請求システム.My.MyProject.Forms, name, CallType.Get), Form)
    End Function

    ''' <summary>The form's default instance, shown as the menus show it.</summary>
    Function Open(name As String) As Object
        Dim f = DefaultForm(name)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Ctl(f As Object, name As String) As Object
        Return DirectCast(f, Form).Controls.Find(name, True)(0)
    End Function

    Sub Click(f As Object, name As String)
        DirectCast(Ctl(f, name), Button).PerformClick()
        Application.DoEvents()
    End Sub

    Function Msg(f As Object) As String
        Return Ctl(f, "lbl_メッセージ").Text
    End Function

    Function Column(g As DataGridView, col As String) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>The page texts of a report viewer (Report.frmViewer), one string a page.</summary>
    Function PageTexts(viewer As Form) As List(Of String)
        Return DirectCast(viewer.Controls("Viewer1"), GrapeCity.ActiveReports.Viewer.Win.Viewer).Document.Pages.Select(Function(p) p.ToString()).ToList()
    End Function

    ''' <summary>A brigade file as the template gives it (a copy of default\default.accdb beside the exe), made the current one.</summary>
    Sub NewBrigadeFile(dbName As String)
        Dim dir = New MdbAccess().DBPath
        File.Copy(Path.Combine(dir, "default", "default.accdb"), Path.Combine(dir, dbName), True)
        gstr消防団DB名称 = dbName
    End Sub

    ''' <summary>Runs a query on the current brigade file (gstr消防団DB名称) or the one named.</summary>
    Function Query(sql As String, Optional dbName As String = Nothing) As DataTable
        Dim db As New MdbAccess
        db.ConnectCurrentDB(If(dbName, gstr消防団DB名称))
        Try
            Return db.Query(sql)
        Finally
            db.DisConnect()
        End Try
    End Function

    Function Scalar(sql As String) As Object
        Return Query(sql).Rows(0)(0)
    End Function

    ''' <summary>Adds one row to the current brigade file through MdbAccess.SetTable (values go in as parameters).</summary>
    Sub Add(table As String, ParamArray pairs() As Object)
        Dim db As New MdbAccess
        db.ConnectCurrentDB(gstr消防団DB名称)
        Try
            Dim t = db.Query("SELECT * FROM " & table & " WHERE 1 = 0")
            Dim r = t.NewRow()
            For i = 0 To pairs.Length - 1 Step 2
                r(CStr(pairs(i))) = If(pairs(i + 1), DBNull.Value)
            Next
            t.Rows.Add(r)
            db.SetTable(t, table, 1, "")
        Finally
            db.DisConnect()
        End Try
    End Sub

    ''' <summary>After a test: the open forms are disposed and the brigade globals reset.</summary>
    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        gstr消防団DB名称 = "" : gstrファイル名 = "" : gstr消防団名 = "" : gstr消防団コード = "" : gstr内部番号 = ""
        glng消防団数 = 0
        gbln変更 = False : gbln個人新規 = False : gbln仮登録 = False : gbln勤務除算変更 = False
    End Sub

End Module

''' <summary>
''' Plays the user at the message boxes: a timer on the test's thread keeps running inside their message loops,
''' keeps each box's text (this list) and answers it (a queued answer, else Answer: OK for an OK box, else Yes).
''' Idle is raised on the ticks that answer no box.
''' </summary>
Friend Class MessageBoxes
    Inherits List(Of String)
    Implements IDisposable

    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public Answer As Func(Of Form, DialogResult) =
        Function(f) If(CType(Field(f, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
    Public Event Idle()
    Private WithEvents _timer As New Timer With {.Interval = 50}

    Public Sub New()
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Visible AndAlso f.Tag Is Nothing AndAlso f.GetType().Name = "MessageBoxForm" Then
                f.Tag = "answered"
                Add(CStr(Field(f, "msgbox_text")))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), Answer(f))
                Return
            End If
        Next
        RaiseEvent Idle()
    End Sub

    ''' <summary>A private field of the object (or of its base types).</summary>
    Public Shared Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do While t IsNot Nothing
            Dim fi = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub

End Class
