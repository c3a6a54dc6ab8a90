' Stand-in for the GrapeCity ActiveReports document model: SectionDocument and the pages a run records. Each page
' holds the items it shows (texts with their place and font size, lines, boxes), in inches from the page's corner.
Namespace Global.GrapeCity.ActiveReports.Document

    Public Class SectionDocument
        Public Property Name As String = ""
        Public ReadOnly Property Printer As New Printer
        Public ReadOnly Property Pages As New Section.PagesCollection
    End Class

    Public Class Printer
        Public Property PrinterName As String = ""
    End Class

End Namespace

Namespace Global.GrapeCity.ActiveReports.Document.Section

    Public Enum PageOrientation
        [Default] = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum PageItemKind
        Text
        Line
        Rectangle
        RoundRect
        Ellipse
    End Enum

    Public Class PageItem
        Public Property Kind As PageItemKind
        Public Property Section As String
        Public Property Name As String
        ''' <summary>Inches from the page's top left corner. For a line: from (Left, Top) to (Left + Width, Top + Height).</summary>
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Text As String = ""
        Public Property FontSize As Single = 10
        Public Property Bold As Boolean
        Public Property Gothic As Boolean
        ''' <summary>0 left, 1 center, 2 right.</summary>
        Public Property Align As Integer
        Public Property Vertical As Boolean
        Public Property LineWeight As Single = 1
        Public Property Dashed As Boolean
    End Class

    Public Class Page
        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)

        ''' <summary>The texts the page shows, in the order they were laid out.</summary>
        Public ReadOnly Property Texts As List(Of String)
            Get
                Return Items.Where(Function(i) i.Kind = PageItemKind.Text AndAlso i.Text <> "").Select(Function(i) i.Text).ToList()
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return String.Join(vbCrLf, Texts)
        End Function
    End Class

    Public Class PagesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Page)

        Public Sub AddRange(pages As IEnumerable(Of Page))
            For Each p In pages.ToList()
                Add(p)
            Next
        End Sub
    End Class

End Namespace
