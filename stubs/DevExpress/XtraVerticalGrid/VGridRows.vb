' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.VGridRows.
Namespace DevExpress.XtraVerticalGrid
    Public Class VGridRows
        Inherits System.Collections.ObjectModel.Collection(Of DevExpress.XtraVerticalGrid.Rows.BaseRow)

        Private ReadOnly m_Owner As VGridControl

        Friend Sub New(owner As VGridControl)
            m_Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As DevExpress.XtraVerticalGrid.Rows.BaseRow
            Get
                Return If(m_Owner Is Nothing, Me.FirstOrDefault(Function(r) r.Name = name), m_Owner.AllRows().FirstOrDefault(Function(r) r.Name = name OrElse r.Properties.FieldName = name))
            End Get
        End Property

        Public Sub AddRange(rows As DevExpress.XtraVerticalGrid.Rows.BaseRow())
            For Each r As DevExpress.XtraVerticalGrid.Rows.BaseRow In rows
                Add(r)
            Next
        End Sub
    End Class
End Namespace
