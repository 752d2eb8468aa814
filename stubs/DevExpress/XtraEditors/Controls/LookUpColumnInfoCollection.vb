' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection (the columns of a look-up list).
Namespace DevExpress.XtraEditors.Controls
    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Public ReadOnly Property VisibleCount As Integer
        Get
            Return Enumerable.Count(Me, Function(c) c.Visible)
        End Get
    End Property
    Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c As LookUpColumnInfo In columns
                Add(c)
            Next
        End Sub
        Public Overloads Function Add(fieldName As String) As LookUpColumnInfo
            Dim c As New LookUpColumnInfo(fieldName)
            Add(c)
            Return c
        End Function
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                For Each c As LookUpColumnInfo In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
