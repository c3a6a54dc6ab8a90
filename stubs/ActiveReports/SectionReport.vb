' Stand-in for the GrapeCity ActiveReports section-report engine (SectionReport, its Fields, page settings and the
' print entry). A plain engine that runs the report's own code: Run raises ReportStart, DataInitialize, FetchData
' until EOF and ReportEnd, puts each field's value into the control bound to it by DataField, and records what each
' page shows (the controls' texts, lines and boxes, section by section) in Document.Pages. No layout beyond that.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace Global.GrapeCity.ActiveReports

    Public Class SectionReport
        Implements ISupportInitialize, IDisposable

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean = True
        End Class

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData(sender As Object, eArgs As FetchEventArgs)
        Public Event ReportEnd As EventHandler

        Public ReadOnly Property Document As New SectionDocument
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New StyleSheet
        Public ReadOnly Property Fields As New FieldCollection
        Public Property PrintWidth As Single
        Public Property MasterReport As Boolean

        ''' <summary>Runs the report and appends its pages to Document.Pages.</summary>
        Public Sub Run()
            Dim eng As New ReportEngine(Me)
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Do
                Dim args As New FetchEventArgs
                RaiseEvent FetchData(Me, args)
                If args.EOF Then Exit Do
                eng.AddRecord()
            Loop
            eng.Finish()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
        ' The Document is a separate object: it stays readable after the report is disposed.
        Protected Overridable Sub Dispose(disposing As Boolean)
        End Sub
    End Class

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Inherits List(Of Field)

        Public Function Add(name As String) As Field
            Dim f = Find(name)
            If f Is Nothing Then
                f = New Field With {.Name = name}
                MyBase.Add(f)
            End If
            Return f
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Field
            Get
                Dim f = Find(name)
                If f Is Nothing Then Throw New ArgumentException("Field not found: " & name)
                Return f
            End Get
        End Property

        Public Overloads Function Find(name As String) As Field
            Return Me.FirstOrDefault(Function(x) x.Name = name)
        End Function
    End Class

    Public Class Margins
        Public Property Top As Single
        Public Property Bottom As Single
        Public Property Left As Single
        Public Property Right As Single
    End Class

    Public Class PageSettings
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property DefaultPaperSize As Boolean = True
        Public ReadOnly Property Margins As New Margins With {.Top = 1, .Bottom = 1, .Left = 1, .Right = 1}
        Public Property Orientation As Document.Section.PageOrientation = Document.Section.PageOrientation.Portrait
        Public Property PaperHeight As Single = 11.69291!
        Public Property PaperWidth As Single = 8.267716!
    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
        Default Public Overloads ReadOnly Property Item(name As String) As Section
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class StyleSheet
        Inherits List(Of DDCssLib.StyleSheetRule)
    End Class

    ''' <summary>Sends a document's pages to the printer (System.Drawing.Printing; the default printer when
    ''' Document.Printer.PrinterName is empty).</summary>
    Public Module PrintExtension
        Public Function Print(document As SectionDocument, showPrintDialog As Boolean, showPrintProgressDialog As Boolean, usePrintingThread As Boolean) As Boolean
            If document.Pages.Count = 0 Then Return False
            Using pd As New PrintDocument
                pd.DocumentName = document.Name
                If document.Printer.PrinterName <> "" Then pd.PrinterSettings.PrinterName = document.Printer.PrinterName
                If showPrintDialog Then
                    Using dlg As New PrintDialog With {.Document = pd, .UseEXDialog = True}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return False
                    End Using
                End If
                pd.PrintController = New StandardPrintController
                pd.DefaultPageSettings.Landscape = document.Pages(0).Width > document.Pages(0).Height
                Dim index As Integer = 0
                AddHandler pd.QueryPageSettings, Sub(s, e) e.PageSettings.Landscape = document.Pages(index).Width > document.Pages(index).Height
                AddHandler pd.PrintPage,
                    Sub(s, e)
                        ' Drawn as the viewer draws it, on a 150 dpi picture of the page, then placed on the printer's
                        ' page (unit 1/100 inch): Mono's printer surface loses text laid out in boxes.
                        Dim pg = document.Pages(index)
                        Using bmp As New Bitmap(CInt(pg.Width * 150), CInt(pg.Height * 150))
                            bmp.SetResolution(150, 150)
                            Using g = Graphics.FromImage(bmp)
                                g.Clear(Color.White)
                                PageRenderer.Draw(g, pg, 0, 0, 150)
                            End Using
                            e.Graphics.DrawImage(bmp, New RectangleF(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY, pg.Width * 100, pg.Height * 100))
                        End Using
                        index += 1
                        e.HasMorePages = index < document.Pages.Count
                    End Sub
                pd.Print()
            End Using
            Return True
        End Function
    End Module

End Namespace

Namespace Global.DDCssLib
    Public Class StyleSheetRule
        Public Property Css As String
        Public Property Name As String
        Public Property BasedOn As String
        Public Sub New(css As String, name As String, Optional basedOn As String = "")
            Me.Css = css : Me.Name = name : Me.BasedOn = basedOn
        End Sub
    End Class
End Namespace
