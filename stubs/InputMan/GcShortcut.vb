' Stand-in for the GrapeCity InputMan shortcut component (GrapeCity.Win.Editors.GcShortcut, ShortcutCollection):
' a key on a control runs the action named for it (ShortcutClear, SetNow, SetZero) on the target object.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.GrapeCity.Win.Editors

    Public Class GcShortcut
        Inherits Component

        Private ReadOnly m_Shortcuts As New Dictionary(Of Control, ShortcutCollection)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetShortcuts(ByVal ctl As Control, ByVal shortcuts As ShortcutCollection)
            If Not m_Shortcuts.ContainsKey(ctl) Then AddHandler ctl.KeyDown, AddressOf Control_KeyDown
            m_Shortcuts(ctl) = shortcuts
        End Sub

        Private Sub Control_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Dim sc As ShortcutCollection = Nothing
            If m_Shortcuts.TryGetValue(DirectCast(sender, Control), sc) AndAlso sc IsNot Nothing AndAlso sc.Run(e.KeyData) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

    End Class

    ''' <summary>Keys with the object and the name of the action each one runs.</summary>
    Public Class ShortcutCollection
        Private ReadOnly m_Keys As Keys()
        Private ReadOnly m_Targets As Object()
        Private ReadOnly m_Actions As String()

        Public Sub New(ByVal keys As Keys(), ByVal targets As Object(), ByVal actions As String())
            m_Keys = keys
            m_Targets = targets
            m_Actions = actions
        End Sub

        ''' <summary>Runs the action for the key, if one is set; True when it ran.</summary>
        Friend Function Run(ByVal key As Keys) As Boolean
            For i As Integer = 0 To m_Keys.Length - 1
                If m_Keys(i) = key Then
                    CallByName(m_Targets(i), m_Actions(i), CallType.Method)
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

End Namespace
