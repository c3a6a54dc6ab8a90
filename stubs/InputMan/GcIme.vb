' Stand-in for the GrapeCity InputMan IME component (GrapeCity.Win.Editors.GcIme, ReadingStringOutput): the
' reading (furigana) of a name comes from the input method, which is not here. It keeps the settings so that the
' program's code runs; the reading is typed by hand.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.GrapeCity.Win.Editors

    Public Class GcIme
        Inherits Component

        Private ReadOnly m_Outputs As New Dictionary(Of Control, ReadingStringOutput)
        Private ReadOnly m_Causes As New Dictionary(Of Control, Boolean)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetCausesImeEvent(ByVal ctl As Control, ByVal value As Boolean)
            m_Causes(ctl) = value
        End Sub

        Public Sub SetReadingStringOutput(ByVal ctl As Control, ByVal output As ReadingStringOutput)
            m_Outputs(ctl) = output
        End Sub

    End Class

    ''' <summary>Where the reading of a control's input would go, and in which width.</summary>
    Public Class ReadingStringOutput
        Public ReadOnly Property Target As Control
        Public ReadOnly Property Mode As ReadingStringOutputMode

        Public Sub New(ByVal target As Control, ByVal mode As ReadingStringOutputMode)
            Me.Target = target
            Me.Mode = mode
        End Sub
    End Class

End Namespace
