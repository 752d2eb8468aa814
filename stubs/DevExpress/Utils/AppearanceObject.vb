' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.AppearanceObject (colours, font and text options kept as set).
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Class AppearanceObject
        Private m_Font As Font

        ''' <summary>
        ''' Setting a colour, font or image here leaves the matching Options.Use flag as it was,
        ''' while in DevExpress setting such a value also switches that flag on.
        ''' </summary>
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Horizontal
        Public Property FontStyleDelta As FontStyle = FontStyle.Regular
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()

        Public Property Font As Font
            Get
                If m_Font Is Nothing Then Return Control.DefaultFont
                Return m_Font
            End Get
            Set(value As Font)
                m_Font = value
            End Set
        End Property

        Public Overridable Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            BackColor = source.BackColor
            BackColor2 = source.BackColor2
            ForeColor = source.ForeColor
            BorderColor = source.BorderColor
            GradientMode = source.GradientMode
            FontStyleDelta = source.FontStyleDelta
            Image = source.Image
            ImageAlign = source.ImageAlign
            ImageIndex = source.ImageIndex
            ImageList = source.ImageList
            m_Font = source.m_Font
            Options.Assign(source.Options)
            TextOptions.Assign(source.TextOptions)
        End Sub

        Public Overridable Sub Reset()
            Assign(New AppearanceObject())
        End Sub
    End Class
End Namespace
