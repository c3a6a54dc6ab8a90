' Stand-in for the GrapeCity ActiveReports section-report model: sections (page/group/report headers and footers,
' detail) and the four controls the reports use (Label, TextBox, Line, Shape), with the settings they carry.
Imports System.ComponentModel
Imports System.Drawing

Namespace Global.GrapeCity.ActiveReports.SectionReportModel

    Public Enum LineStyle
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        Transparent
    End Enum
    Public Enum ShapeType
        Rectangle
        Ellipse
        RoundRect
    End Enum
    Public Enum NewPage
        None
        Before
        After
        BeforeAfter
    End Enum
    Public Enum RepeatStyle
        None
        OnPage
        OnColumn
        All
        OnPageIncludeNoDetail
    End Enum
    Public Enum SummaryType
        None
        GrandTotal
        PageTotal
        SubTotal
        PageCount
    End Enum
    Public Enum SummaryRunning
        None
        Group
        All
    End Enum
    Public Enum ColumnDirection
        DownAcross
        AcrossDown
    End Enum

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New ControlCollection
    End Class

    Public Class ControlCollection
        Inherits List(Of ARControl)
        Default Public Overloads ReadOnly Property Item(name As String) As ARControl
            Get
                Return Me.First(Function(c) c.Name = name)
            End Get
        End Property
    End Class

    Public Class Detail
        Inherits Section
        Public Property ColumnCount As Integer = 1
        Public Property ColumnDirection As ColumnDirection
        Public Property ColumnSpacing As Single
        Public Property KeepTogether As Boolean
        Public Property NewPage As NewPage
    End Class
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String = ""
        Public Property NewPage As NewPage
        Public Property RepeatStyle As RepeatStyle
    End Class
    Public Class GroupFooter
        Inherits Section
        Public Property NewPage As NewPage
        Public Property PrintAtBottom As Boolean
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class

    Public MustInherit Class ARControl
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property DataField As String = ""
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
        Public Property Style As String = ""
        Public Property HyperLink As String
        Public Property LineSpacing As Single
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(v As Object)
                Text = If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
            End Set
        End Property
    End Class

    Public Class TextBox
        Inherits ARControl
        Public Property Text As String = ""
        Public Property Style As String = ""
        ''' <summary>
        ''' The engine draws each TextBox at its set Height whatever its text, so CanGrow has no
        ''' effect here; in ActiveReports a CanGrow box and its section grow to fit the text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property OutputFormat As String = ""
        Public Property SummaryGroup As String = ""
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        Public Property Value As Object
    End Class

    Public Class Line
        Inherits ARControl
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle
        ''' <summary>
        ''' AnchorBottom is not read by the engine; in ActiveReports it keeps the line's bottom at
        ''' the section's bottom when the section grows.
        ''' </summary>
        Public Property AnchorBottom As Boolean
    End Class

    Public Class Shape
        Inherits ARControl
        ''' <summary>
        ''' Render records no fill, so BackColor shows nothing here, unlike ActiveReports, which
        ''' fills the shape with it.
        ''' </summary>
        Public Property BackColor As Color = Color.Transparent
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle
        Public Property RoundingRadius As Single
        Public Property Style As ShapeType
    End Class

End Namespace
