' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SimpleButtonImageOptions (a button's image settings; Image is the button's own).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class SimpleButtonImageOptions
        Private ReadOnly m_button As ButtonBase

        Public Sub New(button As ButtonBase)
            m_button = button
        End Sub

        Public Property Image As Image
            Get
                Return m_button.Image
            End Get
            Set(value As Image)
                m_button.Image = value
                BesideText()
            End Set
        End Property

        Public Property ImageList As Object
            Get
                Return m_button.ImageList
            End Get
            Set(value As Object)
                m_button.ImageList = TryCast(value, ImageList)
                BesideText()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return m_button.ImageIndex
            End Get
            Set(value As Integer)
                m_button.ImageIndex = value
                BesideText()
            End Set
        End Property

        ' A button with an image (one of its image list, which may not be filled yet, or its own) shows it beside the text.
        Private Sub BesideText()
            Dim hasImage As Boolean = (m_button.ImageList IsNot Nothing AndAlso m_button.ImageIndex >= 0) OrElse m_button.Image IsNot Nothing
            If hasImage AndAlso m_button.TextImageRelation = TextImageRelation.Overlay Then m_button.TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property Location As ImageLocation
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property ImageToTextIndent As Integer
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
