' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ImageCollection (a list of images).
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.Utils
    ''' <summary>
    ''' ImageStream is stored but never loaded into Images, unlike the DevExpress class.
    ''' </summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Images As New ImageCollectionImages()
        Public Property ImageStream As ImageCollectionStreamer

        Public Sub InsertGalleryImage(name As String, path As String, image As Image, index As Integer)
            Images.Insert(Math.Min(index, Images.Count), image)
            Images.SetKeyName(index, name)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
