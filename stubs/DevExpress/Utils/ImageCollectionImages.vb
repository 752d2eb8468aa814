' Stand-in for the DevExpress WinForms suite: the images of a DevExpress.Utils.ImageCollection, with their key names.
Imports System.Drawing

Namespace DevExpress.Utils
    Public Class ImageCollectionImages
        Inherits System.Collections.ObjectModel.Collection(Of Image)

        Private ReadOnly m_Keys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            m_Keys(index) = name
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Image
            Get
                For Each kv In m_Keys
                    If kv.Value = name AndAlso kv.Key < Count Then Return Me(kv.Key)
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
