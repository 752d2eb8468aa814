' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.PictureEdit (a picture on a PictureBox; EditValue is an Image or the bytes of one).
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class PictureEdit
        Inherits BaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New PictureBox() With {.SizeMode = PictureBoxSizeMode.Normal}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Private ReadOnly Property Box As PictureBox
            Get
                Return TryCast(m_inner, PictureBox)
            End Get
        End Property

        Protected Overrides Sub UpdateDisplay()
            If Box Is Nothing Then Return
            Select Case Properties.SizeMode
                ' Squeeze enlarges small pictures here, while the suite shows a picture that fits
                ' at its own size.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : Box.SizeMode = PictureBoxSizeMode.Zoom
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : Box.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else : Box.SizeMode = PictureBoxSizeMode.Normal
            End Select
            Box.Image = ToImage(m_editValue)
        End Sub

        Private Shared Function ToImage(v As Object) As Image
            If TypeOf v Is Image Then Return DirectCast(v, Image)
            Dim bytes As Byte() = TryCast(v, Byte())
            If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                Try
                    Return Image.FromStream(New MemoryStream(bytes))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function

        Public Property Image As Image
            Get
                Return ToImage(m_editValue)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Public Sub LoadAsync(url As String)
            ' This loads at once, only from a file path, and ignores any failure, while the
            ' suite's LoadAsync loads in the background and also takes web addresses.
            Try
                EditValue = Image.FromFile(url)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub LoadImage()
            Using d As New OpenFileDialog()
                If d.ShowDialog() = DialogResult.OK Then EditValue = Image.FromFile(d.FileName)
            End Using
        End Sub
    End Class
End Namespace
