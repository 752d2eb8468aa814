' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldCollection.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)

        Private ReadOnly m_Owner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            m_Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return Me.FirstOrDefault(Function(f) String.Equals(f.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) OrElse f.Name = fieldName)
            End Get
        End Property

        Public Overloads Function Add(fieldName As String, area As PivotArea) As PivotGridField
            Dim f As New PivotGridField(fieldName, area)
            Add(f)
            Return f
        End Function

        Public Sub AddRange(fields As PivotGridField())
            For Each f As PivotGridField In fields
                Add(f)
            Next
        End Sub

        Public Function GetVisibleFieldCount(area As PivotArea) As Integer
            Return Enumerable.Count(Me, Function(f) f.Visible AndAlso f.Area = area)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            MyBase.InsertItem(index, item)
            item.Owner = m_Owner
            m_Owner.RefreshData()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            m_Owner.RefreshData()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Owner.RefreshData()
        End Sub
    End Class
End Namespace
