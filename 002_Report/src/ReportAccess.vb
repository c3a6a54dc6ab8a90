' Builds SectionReport objects from a DataSet by numeric report type and sends them to the
' printer, a preview window or a PDF file. Each public method gets its report from makeReport and
' names the document with getReportName, prefixed by strFireDept when given. It then blanks the
' printer name, sets a custom paper kind and runs the report before output. The Multi variants run
' each requested type in array order and append its pages to one combined SectionReport, so one
' print job, preview or PDF holds them all. Failures are logged through OutputLog and rethrown.
Imports GrapeCity.ActiveReports

Public Class ReportAccess
#Region "    帳票種別定義"
    ''' <summary>
    ''' Callers pass these values as Integer reportType. makeReport maps each to a report class and
    ''' getReportName maps each to a name. Any value outside 1–9 gets Nothing from makeReport and ""
    ''' from getReportName.
    ''' </summary>
    Public Enum gnumReportType
        個人別消防団員名簿 = 1
        個人別調書 = 2
        請求書 = 3
        請求書組合 = 4
        受給申告書 = 5
        退職報償金請求内訳書 = 6
        源泉徴収票 = 7
        支給決定通知書_団員 = 8
        支給決定通知書_団体 = 9
    End Enum
#End Region

#Region "    エラー種別"
    ''' <summary>
    ''' Normal (1) is returned on every success. Abnormal (0) is returned only when a Multi method
    ''' gets an empty reportTypes array; every other failure surfaces as a rethrown exception
    ''' instead.
    ''' </summary>
    Enum gnumReportError
        Abnormal = 0
        Normal = 1
    End Enum
#End Region

    ''' <summary>
    ''' Document name used for a combined output whose types include none of 請求書 or the two 支給決定通知書
    ''' types.
    ''' </summary>
    Private Const cstrSystem As String = "新退職報償金システム"

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : 印刷関連　ドキュメント印刷
    '詳細      : 集約対応、
    '
    '引数      : int reportType - 帳票タイプ (See gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : bool showPrintDialog - 印刷ダイアログ表示ON＝True
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=印刷完了 0=未印刷
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function PrintFromDS(ByVal reportType As Integer, _
                                ByVal ds As DataSet, _
                                ByVal showPrintDialog As Boolean, _
                                Optional ByVal strVersion As String = "", _
                                Optional ByVal strSendNum As String = "", _
                                Optional ByVal strSendDate As String = "", _
                                Optional ByVal strFireDept As String = "" _
                                ) As Integer
        Dim rp As SectionReport = Nothing

        Try
            ' reportType must be one that makeReport handles; otherwise rp is Nothing and the next
            ' line throws, which is logged and rethrown below.
            rp = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
            rp.Document.Name = getReportName(reportType)
            ' Example: strFireDept "A" with type 5 gives the document name "A_退職所得受給申告書".
            If strFireDept <> "" Then
                rp.Document.Name = strFireDept & "_" & rp.Document.Name
            End If
            rp.Document.Printer.PrinterName = ""
            rp.PageSettings.PaperKind = Printing.PaperKind.Custom
            ' Run generates the pages, so it must come before Print; printing an unrun document
            ' would have nothing to send.
            rp.Run()

            ' 印刷実行
            GrapeCity.ActiveReports.PrintExtension.Print(rp.Document, showPrintDialog, False, False)

            Return gnumReportError.Normal

        Catch ex As Exception
            ' The log entry carries the report name and the name of the method that threw. The
            ' exception is then rethrown, so the caller still sees the failure.
            Dim oclsLog As New OutputLog
            oclsLog.ErrorLog("ReportAccess.PrintPDFFromDS:" & getReportName(reportType), ex.TargetSite.Name)
            Throw ex
        Finally
            ' Finally disposes rp whether printing succeeded or threw, including when rp was never
            ' assigned because makeReport failed.
            If rp IsNot Nothing Then
                rp.Dispose()
                rp = Nothing
            End If
        End Try
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : 印刷関連　ドキュメント印刷　複数帳票、単一出力対応
    '詳細      : 集約対応、該当で無いレコードは除く
    '          : [reportTypes]をそのまま印刷
    '引数      : int[] reportTypes - 帳票タイプ (Array of see gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : bool showPrintDialog - 印刷ダイアログ表示ON＝True
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付日番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=完了 その他=異常終了
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function PrintFromDSMulti(ByVal reportTypes() As Integer, _
                                         ByVal ds As DataSet, _
                                         ByVal showPrintDialog As Boolean, _
                                         Optional ByVal strVersion As String = "", _
                                         Optional ByVal strSendNum As String = "", _
                                         Optional ByVal strSendDate As String = "", _
                                        Optional ByVal strFireDept As String = "" _
                                         ) As Integer

        ' rpOutput is never run itself; it only serves as a container whose Document collects the
        ' pages of each report built in the loop.
        Dim rpOutput As New SectionReport
        Dim rpAdd As SectionReport = Nothing
        Dim reportType As Integer

        Try
            ' An empty array prints nothing and returns Abnormal rather than throwing.
            If reportTypes.Count = 0 Then
                Return gnumReportError.Abnormal
            End If

            '次のページに...
            For Each reportType In reportTypes
                ' The previous pass's report is disposed before the next is built, so at most one
                ' source report is alive beside rpOutput; the last one is released in Finally.
                If rpAdd IsNot Nothing Then
                    rpAdd.Dispose()
                    rpAdd = Nothing
                End If
                rpAdd = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
                rpAdd.Document.Name = getReportName(reportType)
                rpAdd.Document.Printer.PrinterName = ""
                rpAdd.PageSettings.PaperKind = Printing.PaperKind.Custom

                rpAdd.Run()
                ' Pages are appended in array order. For example, {3, 6} yields the 請求書 pages
                ' followed by the 退職報償金請求内訳書 pages.
                rpOutput.Document.Pages.AddRange(rpAdd.Document.Pages)
            Next
            ' The combined name comes from the array overload, e.g. {3, 6} gives "請求書".
            rpOutput.Document.Name = getReportName(reportTypes)
            If strFireDept <> "" Then
                rpOutput.Document.Name = strFireDept & "_" & rpOutput.Document.Name
            End If
            ' 印刷実行
            GrapeCity.ActiveReports.PrintExtension.Print(rpOutput.Document, showPrintDialog, False, False)

            Return gnumReportError.Normal

        Catch ex As Exception
            Dim oclsLog As New OutputLog
            ' reportType keeps the element the loop was handling when the failure hit. It holds
            ' the last element if output failed after the loop, and 0 (name "") if the failure
            ' came before the loop.
            oclsLog.ErrorLog("ReportAccess.PrintPDFFromDSMulti:" & getReportName(reportType), ex.TargetSite.Name)
            Throw ex
        Finally
            If rpOutput IsNot Nothing Then
                rpOutput.Dispose()
                rpOutput = Nothing
            End If
            If rpAdd IsNot Nothing Then
                rpAdd.Dispose()
                rpAdd = Nothing
            End If
        End Try
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : プレビュー関連
    '詳細      : 集約対応、
    '
    '引数      : int reportType - 帳票タイプ (See gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=完了 その他=異常終了
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function PreviewFromDS(ByVal reportType As Integer, _
                                  ByVal ds As DataSet, _
                                  Optional ByVal strVersion As String = "", _
                                  Optional ByVal strSendNum As String = "", _
                                  Optional ByVal strSendDate As String = "", _
                                  Optional ByVal strFireDept As String = "" _
                                 ) As Integer
        Dim rp As SectionReport = Nothing
        ' The viewer form is created before Try and is disposed here only on failure; otherwise it
        ' stays alive for the preview.
        Dim frmV As New frmViewer

        Try
            rp = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
            rp.Document.Name = getReportName(reportType)
            If strFireDept <> "" Then
                rp.Document.Name = strFireDept & "_" & rp.Document.Name
            End If
            rp.Document.Printer.PrinterName = ""
            rp.PageSettings.PaperKind = Printing.PaperKind.Custom

            rp.Run()
            ' The viewer needs the report's document after this method returns. rp is therefore
            ' copied to rpView, left for FormClosed to dispose, and cleared so Finally does not
            ' dispose it.
            frmV.Viewer1.Document = rp.Document
            Dim rpView As SectionReport = rp
            ' The lambda captures rpView, not rp, because rp is set to Nothing two lines later;
            ' capturing rp would leave the handler with Nothing to dispose.
            AddHandler frmV.FormClosed, Sub() rpView.Dispose()
            ' Show is modeless, so this returns at once while the window stays open with the
            ' report.
            frmV.Show()
            rp = Nothing

            Return gnumReportError.Normal

        Catch ex As Exception
            Dim oclsLog As New OutputLog
            oclsLog.ErrorLog("ReportAccess.PreviewFromDS:" & getReportName(reportType), ex.TargetSite.Name)
            ' The form is disposed only on this failure path; rp, if still set, is released by
            ' Finally.
            frmV.Dispose()
            Throw ex
        Finally
            If rp IsNot Nothing Then
                rp.Dispose()
                rp = Nothing
            End If
        End Try
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : プレビュー関連　複数帳票、単一出力対応
    '詳細      : 集約対応、該当で無いレコードは除く
    '          : [reportTypes]をそのままプレビュー
    '引数      : int[] reportTypes - 帳票タイプ (Array of see gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付日番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=帳票の終了   （フォーム上での指定なし）
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function PreviewFromDSMulti(ByVal reportTypes() As Integer, _
                                         ByVal ds As DataSet, _
                                         Optional ByVal previewTitle As String = "", _
                                         Optional ByVal strVersion As String = "", _
                                         Optional ByVal strSendNum As String = "", _
                                         Optional ByVal strSendDate As String = "", _
                                         Optional ByVal strFireDept As String = "" _
                                         ) As Integer

        ' As in PrintFromDSMulti, this container collects every report's pages; here it outlives
        ' the method because the viewer displays it.
        Dim rpOutput As New SectionReport
        Dim rpAdd As SectionReport = Nothing
        Dim reportType As Integer
        Dim frmV As New frmViewer

        Try
            ' An empty array returns Abnormal before anything is built or shown.
            If reportTypes.Count = 0 Then
                Return gnumReportError.Abnormal
            End If

            '次のページに...
            For Each reportType In reportTypes
                If rpAdd IsNot Nothing Then
                    rpAdd.Dispose()
                    rpAdd = Nothing
                End If
                rpAdd = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
                rpAdd.Document.Name = getReportName(reportType)
                rpAdd.Document.Printer.PrinterName = ""
                rpAdd.PageSettings.PaperKind = Printing.PaperKind.Custom

                rpAdd.Run()
                ' Pages are appended in array order to the one document the viewer will show.
                rpOutput.Document.Pages.AddRange(rpAdd.Document.Pages)
            Next
            rpOutput.Document.Name = getReportName(reportTypes)
            If strFireDept <> "" Then
                rpOutput.Document.Name = strFireDept & "_" & rpOutput.Document.Name
            End If
            ' Ownership of the combined report passes to the viewer form, which disposes it on
            ' FormClosed. Clearing rpOutput keeps Finally from disposing it, while the last rpAdd
            ' is still disposed there.
            frmV.Viewer1.Document = rpOutput.Document
            Dim rpView As SectionReport = rpOutput
            AddHandler frmV.FormClosed, Sub() rpView.Dispose()
            frmV.Show()
            rpOutput = Nothing

            Return gnumReportError.Normal

        Catch ex As Exception
            Dim oclsLog As New OutputLog
            oclsLog.ErrorLog("ReportAccess.PreviewFromDSMulti:" & getReportName(reportType), ex.TargetSite.Name)
            frmV.Dispose()
            Throw ex
        Finally
            If rpOutput IsNot Nothing Then
                rpOutput.Dispose()
                rpOutput = Nothing
            End If
            If rpAdd IsNot Nothing Then
                rpAdd.Dispose()
                rpAdd = Nothing
            End If
        End Try
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : PDF 出力関連　Pdf ドキュメント出力
    '詳細      : 集約対応、
    '
    '引数      : int reportType - 帳票タイプ (See gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : String PDFFilePath - 保存先
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=出力完了 0=未出力
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function ExportPDFFromDS(ByVal reportType As Integer, _
                                    ByVal ds As DataSet, _
                                    ByVal PDFFilePath As String, _
                                    Optional ByVal strVersion As String = "", _
                                    Optional ByVal strSendNum As String = "", _
                                    Optional ByVal strSendDate As String = "", _
                                    Optional ByVal strFireDept As String = "" _
                                    ) As Integer
        Dim rp As SectionReport = Nothing
        ' The exporter is created before Try and released in Finally alongside the report.
        Dim pdfE As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport

        Try
            rp = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
            rp.Document.Name = getReportName(reportType)
            If strFireDept <> "" Then
                rp.Document.Name = strFireDept & "_" & rp.Document.Name
            End If
            rp.Document.Printer.PrinterName = ""
            rp.PageSettings.PaperKind = Printing.PaperKind.Custom
            ' Run must precede Export so the document has pages to write.
            rp.Run()

            ' PDF出力実行(ドキュメントから)
            pdfE.Export(rp.Document, PDFFilePath)

            Return gnumReportError.Normal

        Catch ex As Exception
            Dim oclsLog As New OutputLog
            oclsLog.ErrorLog("ReportAccess.ExportPDFFromDS:" & getReportName(reportType), ex.TargetSite.Name)
            Throw ex
        Finally
            If rp IsNot Nothing Then
                rp.Dispose()
                rp = Nothing
            End If
            If pdfE IsNot Nothing Then
                pdfE.Dispose()
                pdfE = Nothing
            End If
        End Try
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : Pdf ドキュメント出力　複数帳票、単一出力対応
    '詳細      : 集約対応、該当で無いレコードは除く
    '          : [reportTypes]をそのままPDFに出力
    '引数      : int[] reportTypes - 帳票タイプ (Array of see gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : String PDFFilePath - 保存先
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付日番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : int - 1=完了 その他=異常終了
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function ExportPDFFromDSMulti(ByVal reportTypes() As Integer, _
                                         ByVal ds As DataSet, _
                                         ByVal PDFFilePath As String, _
                                         Optional ByVal strVersion As String = "", _
                                         Optional ByVal strSendNum As String = "", _
                                         Optional ByVal strSendDate As String = "", _
                                         Optional ByVal strFireDept As String = "" _
                                         ) As Integer

        ' Only this container's document is exported; it gathers the pages of every report run in
        ' the loop.
        Dim rpOutput As New SectionReport
        Dim pdfE As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
        Dim rpAdd As SectionReport = Nothing
        Dim reportType As Integer

        Try
            ' An empty array writes no file and returns Abnormal.
            If reportTypes.Count = 0 Then
                Return gnumReportError.Abnormal
            End If

            '次のページに...
            For Each reportType In reportTypes
                If rpAdd IsNot Nothing Then
                    rpAdd.Dispose()
                    rpAdd = Nothing
                End If
                rpAdd = makeReport(reportType, ds, strVersion, strSendNum, strSendDate)
                rpAdd.Document.Name = getReportName(reportType)
                rpAdd.Document.Printer.PrinterName = ""
                rpAdd.PageSettings.PaperKind = Printing.PaperKind.Custom

                rpAdd.Run()
                ' Appended pages keep array order, so the PDF follows the order of reportTypes.
                rpOutput.Document.Pages.AddRange(rpAdd.Document.Pages)
            Next
            rpOutput.Document.Name = getReportName(reportTypes)
            If strFireDept <> "" Then
                rpOutput.Document.Name = strFireDept & "_" & rpOutput.Document.Name
            End If
            ' PDF出力実行(ドキュメントから)
            pdfE.Export(rpOutput.Document, PDFFilePath)

            Return gnumReportError.Normal

        Catch ex As Exception
            Dim oclsLog As New OutputLog
            oclsLog.ErrorLog("ReportAccess.ExportPDFFromDSMulti:" & getReportName(reportType), ex.TargetSite.Name)
            Throw ex
        Finally
            If rpOutput IsNot Nothing Then
                rpOutput.Dispose()
                rpOutput = Nothing
            End If
            If rpAdd IsNot Nothing Then
                rpAdd.Dispose()
                rpAdd = Nothing
            End If
            If pdfE IsNot Nothing Then
                pdfE.Dispose()
                pdfE = Nothing
            End If
        End Try
    End Function


#Region "    内部関数<単一帳票の作成>"

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : 単一帳票の作成（内部関数）
    '詳細      : 帳票タイプと渡されたDSから単一帳票を作成する
    '           
    '引数      : int reportType - 帳票タイプ(See gnumReportType)
    '          : DataSet ds - 使用するレコードセット
    '          : string strVersion - 様式記号番号
    '          : string strSendNum - 送付書　送付番号
    '          : string strSendDate - 送付書　送付年月日
    '戻り値    : SectionReport - 作成された帳票
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Shared Function makeReport(ByVal reportType As Integer, ByVal ds As DataSet, _
                                       Optional ByVal strVersion As String = "", _
                                       Optional ByVal strSendNum As String = "", _
                                       Optional ByVal strSendDate As String = "" _
                                       ) As SectionReport
        ' Only the 支給決定通知書 types receive strSendNum and strSendDate, and only the 請求書 types
        ' receive strVersion; the rest are built from ds alone. An unmatched type returns Nothing,
        ' and every caller dereferences the result at once.
        Try
            '要約：指定に応じて帳票を作成
            Select Case reportType
                Case gnumReportType.源泉徴収票
                    Return New R_源泉徴収票(ds)
                Case gnumReportType.個人別消防団員名簿
                    Return New R_個人別消防団員名簿(ds)
                Case gnumReportType.個人別調書
                    Return New R_個人別調書(ds)
                Case gnumReportType.支給決定通知書_団員
                    Return New R_支給決定通知書_団員(ds, strSendNum, strSendDate)
                Case gnumReportType.支給決定通知書_団体
                    Return New R_支給決定通知書_団体(ds, strSendNum, strSendDate)
                Case gnumReportType.請求書
                    Return New R_請求書(ds, strVersion)
                Case gnumReportType.請求書組合
                    Return New R_請求書組合(ds, strVersion)
                Case gnumReportType.受給申告書
                    Return New R_退職所得受給申告書(ds)
                Case gnumReportType.退職報償金請求内訳書
                    Return New R_退職報償金請求内訳書(ds)
                Case Else
                    Return Nothing
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "    内部関数<複数帳票タイプ名称返信>"
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : 複数帳票タイプ名称返信（内部関数）
    '詳細      : 複数の帳票タイプから同一名を返信()
    '           
    '引数      : int[] reportTypes - 帳票タイプ
    '戻り値    : String - 帳票の名称
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function getReportName(ByVal reportTypes() As Integer) As String
        ' An empty array gives "" and a single element gives that type's own name. Otherwise the
        ' first matching check wins: {3, 8} gives "請求書", {6, 9} gives "支給決定通知書", and {1, 2} or {4,
        ' 6} fall through to cstrSystem.
        If reportTypes.Count = 0 Then Return ""

        If reportTypes.Count = 1 Then Return getReportName(reportTypes(0))

        ' The order of these checks sets precedence: 請求書 outranks either 支給決定通知書 type when both
        ' are present.
        If reportTypes.Contains(gnumReportType.請求書) Then Return "請求書"
        If reportTypes.Contains(gnumReportType.支給決定通知書_団員) Then Return "支給決定通知書"
        If reportTypes.Contains(gnumReportType.支給決定通知書_団体) Then Return "支給決定通知書"

        Return cstrSystem

    End Function
#End Region

#Region "    内部関数<名称返信>"

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '機能      : 名称返信（内部関数）
    '詳細      : 帳票タイプから帳票名を返信()
    '           
    '引数      : int reportType - 帳票タイプ(See gnumReportType)
    '戻り値    : String - 帳票の名称
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function getReportName(ByVal reportType As Integer) As String
        '要約：指定に応じて帳票名を返す
        Select Case reportType
            ' Each name matches its enum member except 受給申告書, which maps to "退職所得受給申告書", the same
            ' form makeReport builds. Any other value yields "", which becomes the document name
            ' or the log suffix.
            Case gnumReportType.源泉徴収票
                Return "源泉徴収票"
            Case gnumReportType.個人別消防団員名簿
                Return "個人別消防団員名簿"
            Case gnumReportType.個人別調書
                Return "個人別調書"
            Case gnumReportType.支給決定通知書_団員
                Return "支給決定通知書_団員"
            Case gnumReportType.支給決定通知書_団体
                Return "支給決定通知書_団体"
            Case gnumReportType.請求書
                Return "請求書"
            Case gnumReportType.請求書組合
                Return "請求書組合"
            Case gnumReportType.受給申告書
                Return "退職所得受給申告書"
            Case gnumReportType.退職報償金請求内訳書
                Return "退職報償金請求内訳書"
            Case Else
                Return ""
        End Select
    End Function
#End Region

End Class
