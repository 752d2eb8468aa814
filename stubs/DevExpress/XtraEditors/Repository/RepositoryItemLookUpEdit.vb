' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit (settings of a look-up with list columns).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property ShowLines As Boolean = True
        Public Property AutoSearchColumnIndex As Integer
        Public Property SortColumnIndex As Integer
        Public Property HotTrackItems As Boolean = True
        Public Property HeaderClickMode As Integer
        Public Property UseDropDownRowsAsMaxCount As Boolean
        Public ReadOnly Property AppearanceDropDownHeader As New DevExpress.Utils.AppearanceObject()

        ' The settings themselves: callers fill a grid's in-place look-up and a LookUpEdit alike,
        ' late bound through .Properties (SetCMB).
        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return Me
            End Get
        End Property

        ' Makes one column for each field of the data source.
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim rows As IList = GetRows()
            Dim props As System.ComponentModel.PropertyDescriptorCollection = System.Windows.Forms.ListBindingHelper.GetListItemProperties(rows)
            For Each pd As System.ComponentModel.PropertyDescriptor In props
                Columns.Add(New LookUpColumnInfo(pd.Name))
            Next
        End Sub

        ' Widens the list to fit its columns (the list sizes itself here).
        Public Sub BestFit()
        End Sub

        ' The width that fits a column's caption and values.
        Public Function MeasureColumn(g As System.Drawing.Graphics, column As LookUpColumnInfo) As Integer
            Dim f As System.Drawing.Font = System.Windows.Forms.Control.DefaultFont
            Dim w As Integer = CInt(g.MeasureString(If(column.Caption, ""), f).Width)
            For Each r As Object In GetRows()
                Dim v As Object = GetFieldValue(r, column.FieldName)
                If v IsNot Nothing Then w = Math.Max(w, CInt(g.MeasureString(v.ToString(), f).Width))
            Next
            Return w + 8
        End Function

        Public Sub ForceInitialize()
        End Sub

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l As RepositoryItemLookUpEdit = TryCast(item, RepositoryItemLookUpEdit)
            If l Is Nothing Then Return
            Columns.Clear()
            For Each c As LookUpColumnInfo In l.Columns
                Columns.Add(c)
            Next
        End Sub
    End Class
End Namespace
