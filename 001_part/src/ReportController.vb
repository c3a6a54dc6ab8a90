' Runs a report library loaded at run time: each public method loads Report.dll from the
' application folder into a fresh AppDomain named REPORT, creates a Report.ReportAccess instance
' and calls one of its methods by reflection, then unloads the domain in Finally. Every overload
' repeats the same sequence: LoadDLL, set strVersion, look up the method by exact parameter types,
' invoke, UnLoadDLL. The fields ad, oLibrary, mi, methodParams and strVersion carry state between
' those steps within one call. Array overloads look the method up once and invoke it once per
' report type in array order.
Imports System.Reflection
Imports System.Windows.Forms

Public Class ReportController

    ''' <summary>
    ''' Holds "Ver:" plus the major version only, e.g. major 3 gives "Ver:3"; it is passed to the
    ''' library only when blnShowVersion is True.
    ''' </summary>
    Private cstrVersion As String = "Ver:" & My.Application.Info.Version.Major
    Private strVersion As String

    Private methodParams() As Object

    Dim oLibrary As Object = Nothing
    Dim mi As MethodInfo = Nothing
    Dim ad As AppDomain = Nothing

    <Obsolete("Previewメソッドを使用してください")> _
    Public Sub ExportPDF(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportType As Integer, ByVal ds As DataSet, ByVal PDFFilePath As String, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Try
            ' A False result has already been written to the log by LoadDLL; the caller's names
            ' are also handed to gs_システムエラー処理 here.
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            methodParams = New Object() {reportType, ds, PDFFilePath, strVersion, "", "", vstr消防団名}

            mi = oLibrary.GetType.GetMethod("ExportPDFFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(String), GetType(String), GetType(String), GetType(String), GetType(String)})
            mi.Invoke(oLibrary, methodParams)

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    <Obsolete("Previewメソッドを使用してください")> _
    Public Sub ExportPDF(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportTypes() As Integer, ByVal ds As DataSet, ByVal PDFFilePath As String, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Try
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            mi = oLibrary.GetType.GetMethod("ExportPDFFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(String), GetType(String), GetType(String), GetType(String), GetType(String)})
            ' Every report type reuses the same data set and the same PDFFilePath; an empty array
            ' loads and unloads the library without invoking anything.
            For Each reportType As Integer In reportTypes
                methodParams = New Object() {reportType, ds, PDFFilePath, strVersion, "", "", vstr消防団名}
                mi.Invoke(oLibrary, methodParams)
            Next

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ExportPDF but calls PreviewFromDS, which takes six arguments and no output
    ''' path.
    ''' </summary>
    Public Sub Preview(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportType As Integer, ByVal ds As DataSet, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Try
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            methodParams = New Object() {reportType, ds, strVersion, "", "", vstr消防団名}

            mi = oLibrary.GetType.GetMethod("PreviewFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(String), GetType(String), GetType(String), GetType(String)})
            mi.Invoke(oLibrary, methodParams)

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    ''' <summary>
    ''' One PreviewFromDS call per entry of reportTypes, in array order, all sharing ds and the
    ''' version text.
    ''' </summary>
    Public Sub Preview(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportTypes() As Integer, ByVal ds As DataSet, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Try
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            mi = oLibrary.GetType.GetMethod("PreviewFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(String), GetType(String), GetType(String), GetType(String)})
            For Each reportType As Integer In reportTypes
                methodParams = New Object() {reportType, ds, strVersion, "", "", vstr消防団名}
                mi.Invoke(oLibrary, methodParams)
            Next

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    <Obsolete("Previewメソッドを使用してください")> _
    Public Sub Print(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportType As Integer, ByVal ds As DataSet, ByVal showPrintDialog As Boolean, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Dim strMsg As String

        Try
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            Dim settings As Drawing.Printing.PageSettings = New System.Drawing.Printing.PageSettings()
            ' With no installed printers a warning titled with the caller's process name is shown
            ' and the method leaves; Exit Sub inside Try still runs Finally, so the domain is
            ' unloaded.
            If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                strMsg = "プリンタが接続されていないため、正常に印刷できませんでした。"
                MessageBox.Show(strMsg, vstr呼出処理名, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            methodParams = New Object() {reportType, ds, showPrintDialog, strVersion, "", "", vstr消防団名}

            ' PrintFromDS takes showPrintDialog as a Boolean in third position, so its Type array
            ' differs from the export and preview signatures.
            mi = oLibrary.GetType.GetMethod("PrintFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(Boolean), GetType(String), GetType(String), GetType(String), GetType(String)})
            mi.Invoke(oLibrary, methodParams)

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    <Obsolete("Previewメソッドを使用してください")> _
    Public Sub Print(ByVal vstr呼出処理名 As String, ByVal vstr呼出場所 As String, ByVal reportTypes() As Integer, ByVal ds As DataSet, ByVal showPrintDialog As Boolean, Optional ByVal blnShowVersion As Boolean = False, Optional ByVal vstr消防団名 As String = "")
        Dim strMsg As String

        Try
            If LoadDLL() = False Then
                gs_システムエラー処理(vstr呼出処理名, vstr呼出場所, True, "")
            End If

            Dim settings As Drawing.Printing.PageSettings = New System.Drawing.Printing.PageSettings()
            If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                strMsg = "プリンタが接続されていないため、正常に印刷できませんでした。"
                MessageBox.Show(strMsg, vstr呼出処理名, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If blnShowVersion = True Then
                strVersion = cstrVersion
            Else
                strVersion = ""
            End If

            mi = oLibrary.GetType.GetMethod("PrintFromDS", New Type() {GetType(Integer), GetType(DataSet), GetType(Boolean), GetType(String), GetType(String), GetType(String), GetType(String)})
            For Each reportType As Integer In reportTypes
                methodParams = New Object() {reportType, ds, showPrintDialog, strVersion, "", "", vstr消防団名}
                mi.Invoke(oLibrary, methodParams)
            Next

        Catch ex As Exception
            Throw ex
        Finally
            UnLoadDLL()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after creating the REPORT domain and the ReportAccess instance; when
    ''' Report.dll is absent from the application folder it writes an OutputLog entry naming the
    ''' missing path and returns False.
    ''' </summary>
    Private Function LoadDLL() As Boolean
        Dim objLog As New OutputLog

        Try
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\Report.dll") Then
                ad = AppDomain.CreateDomain("REPORT")
                'オブジェクト作成
                oLibrary = ad.Load("Report").CreateInstance("Report.ReportAccess")
                LoadDLL = True
            Else
                ' The empty reason makes ErrorLog fall back to the message for the current Err
                ' number.
                objLog.ErrorLog("ReportController", My.Application.Info.DirectoryPath & "\Report.dll" & " が存在しません", "")
                LoadDLL = False
            End If
        Catch ex As System.Exception
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Unloads the REPORT domain if one exists and clears oLibrary and mi so the next call starts
    ''' again from LoadDLL; with no domain loaded it only clears the references.
    ''' </summary>
    Private Sub UnLoadDLL()
        Try
            If Not ad Is Nothing Then
                AppDomain.Unload(ad)
                ad = Nothing
            End If
            oLibrary = Nothing
            mi = Nothing
        Catch ex As System.Exception
            Throw ex

        End Try
    End Sub

End Class
