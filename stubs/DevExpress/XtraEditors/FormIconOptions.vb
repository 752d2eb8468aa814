' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FormIconOptions (a form's icon settings; Icon is the form's own).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class FormIconOptions
        Private ReadOnly m_form As Form

        Public Sub New(form As Form)
            m_form = form
        End Sub

        Public Property Icon As Icon
            Get
                Return m_form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then m_form.Icon = value
            End Set
        End Property

        Public Property ShowIcon As Boolean
            Get
                Return m_form.ShowIcon
            End Get
            Set(value As Boolean)
                m_form.ShowIcon = value
            End Set
        End Property

        ''' <summary>
        ''' Image and SvgImage are only stored, never shown, unlike DevExpress, which shows them as
        ''' the form's title icon.
        ''' </summary>
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class
End Namespace
