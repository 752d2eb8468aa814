' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.GridColumnCollection (a view's columns, found by field name).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly m_View As ColumnView

        Public Sub New(view As ColumnView)
            m_View = view
        End Sub

        Public ReadOnly Property View As ColumnView
            Get
                Return m_View
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(ColumnByFieldName(fieldName), ColumnByName(fieldName))
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            For Each c In Me
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Overloads Function Contains(fieldName As String) As Boolean
            Return ColumnByFieldName(fieldName) IsNot Nothing
        End Function

        Public Overloads Function Add() As GridColumn
            Dim c As GridColumn = CreateColumn()
            Add(c)
            Return c
        End Function

        Public Function AddField(fieldName As String) As GridColumn
            Dim c As GridColumn = CreateColumn()
            c.FieldName = fieldName
            c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function

        Public Function AddVisible(fieldName As String) As GridColumn
            Dim c As GridColumn = AddField(fieldName)
            c.Visible = True
            Return c
        End Function

        Public Function AddVisible(fieldName As String, caption As String) As GridColumn
            Dim c As GridColumn = AddVisible(fieldName)
            c.Caption = caption
            Return c
        End Function

        Protected Overridable Function CreateColumn() As GridColumn
            If m_View IsNot Nothing Then Return m_View.CreateColumn()
            Return New GridColumn()
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public ReadOnly Property VisibleCount As Integer
            Get
                Return Enumerable.Count(Me, Function(c) c.VisibleIndex >= 0)
            End Get
        End Property

        ''' Visible columns in their display order.
        Friend Function GetVisibleColumns() As List(Of GridColumn)
            Dim l = Me.Where(Function(c) c.VisibleIndex >= 0).ToList()
            Return l.OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) IndexOf(c)).ToList()
        End Function

        Friend Sub SetVisibleIndex(col As GridColumn, index As Integer)
            Dim vis = GetVisibleColumns()
            vis.Remove(col)
            If index >= 0 Then
                If index > vis.Count Then index = vis.Count
                vis.Insert(index, col)
            Else
                col.SetVisibleIndexRaw(-1)
            End If
            For i = 0 To vis.Count - 1
                vis(i).SetVisibleIndexRaw(i)
            Next
            If m_View IsNot Nothing Then m_View.LayoutChanged()
        End Sub

        ' A column stands in the collection once: adding one that is already there leaves it as it is.
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            If MyBase.Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.m_View = m_View
            If item.VisibleIndex = GridColumn.VisibleAtEnd Then SetVisibleIndex(item, Integer.MaxValue)
            If m_View IsNot Nothing Then m_View.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item As GridColumn = Me(index)
            MyBase.RemoveItem(index)
            item.m_View = Nothing
            If m_View IsNot Nothing Then m_View.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.m_View = Nothing
            Next
            MyBase.ClearItems()
            If m_View IsNot Nothing Then m_View.LayoutChanged()
        End Sub
    End Class
End Namespace
