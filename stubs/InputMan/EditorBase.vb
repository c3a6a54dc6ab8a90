' Stand-in for the GrapeCity InputMan editors (GrapeCity.Win.Editors): what GcTextBox, GcDateTime, GcNumber and GcMask
' share. Each is a standard WinForms TextBox; the designers' look settings are mapped onto it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.GrapeCity.Win.Editors

    Public MustInherit Class EditorBase
        Inherits TextBox
        Implements ISupportInitialize

        Private m_FlatStyle As FlatStyleEx = FlatStyleEx.Standard
        Private m_Alignment As ContentAlignment = ContentAlignment.MiddleLeft
        Private m_DisabledBackColor As Color = SystemColors.Control
        Private m_BackColor As Color = SystemColors.Window
        ' Set while the control itself writes its Text (formatting), so that the write is not taken as input.
        Friend m_Internal As Boolean

        Protected Sub New()
            MyBase.New()
        End Sub

        Protected Sub New(ByVal container As IContainer)
            MyBase.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Border: Flat, Popup and Single draw a line, Standard/System a 3D border.</summary>
        Public Property FlatStyle As FlatStyleEx
            Get
                Return m_FlatStyle
            End Get
            Set(ByVal value As FlatStyleEx)
                m_FlatStyle = value
                Select Case value
                    Case FlatStyleEx.Flat, FlatStyleEx.Popup, FlatStyleEx.Single
                        BorderStyle = BorderStyle.FixedSingle
                    Case Else
                        BorderStyle = BorderStyle.Fixed3D
                End Select
            End Set
        End Property

        ''' <summary>Horizontal part of the alignment goes to TextAlign.</summary>
        Public Property ContentAlignment As ContentAlignment
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As ContentAlignment)
                m_Alignment = value
                Select Case value
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                        TextAlign = HorizontalAlignment.Right
                    Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                        TextAlign = HorizontalAlignment.Center
                    Case Else
                        TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        ''' <summary>Back colour while Enabled is False.</summary>
        Public Property DisabledBackColor As Color
            Get
                Return m_DisabledBackColor
            End Get
            Set(ByVal value As Color)
                m_DisabledBackColor = value
                ApplyBackColor()
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                m_BackColor = value
                ApplyBackColor()
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            ApplyBackColor()
            MyBase.OnEnabledChanged(e)
        End Sub

        Private Sub ApplyBackColor()
            MyBase.BackColor = If(Enabled, m_BackColor, m_DisabledBackColor)
        End Sub

        ''' <summary>Writes the text as the control's own formatting (no parsing of it as input).</summary>
        Friend Sub ShowText(ByVal s As String)
            If MyBase.Text = s Then Return
            m_Internal = True
            Try
                MyBase.Text = s
            Finally
                m_Internal = False
            End Try
        End Sub

    End Class

End Namespace
