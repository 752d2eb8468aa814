' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.Columns.TreeListColumnCollection.
Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumnCollection
        Inherits List(Of TreeListColumn)

        Private ReadOnly m_Owner As DevExpress.XtraTreeList.TreeList

        Friend Sub New(owner As DevExpress.XtraTreeList.TreeList)
            m_Owner = owner
        End Sub

        Public Overloads Sub Add(column As TreeListColumn)
            column.Owner = m_Owner
            MyBase.Add(column)
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Overloads Sub AddRange(columns As TreeListColumn())
            For Each c As TreeListColumn In columns
                Add(c)
            Next
        End Sub
    End Class
End Namespace
