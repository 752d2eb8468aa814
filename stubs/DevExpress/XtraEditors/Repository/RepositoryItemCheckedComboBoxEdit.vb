' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit (the checkable items of a checked combo box).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property Items As New CheckedListBoxItemCollection()
        Public Property SeparatorChar As Char = ","c
        Public Property SelectAllItemVisible As Boolean = True
        Public Property SelectAllItemCaption As String = "(Select All)"
        Public Property AllowMultiSelect As Boolean
        Public Property IncrementalSearch As Boolean
        Public Property ShowButtons As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""

        Private m_dataSource As Object

        ' Rows of a data source become the items (ValueMember and DisplayMember name their fields).
        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(value As Object)
                m_dataSource = value
                If value Is Nothing Then Return
                Items.BeginUpdate()
                Items.Clear()
                Dim l As New RepositoryItemLookUpEditBase() With {.DataSource = value, .ValueMember = ValueMember, .DisplayMember = DisplayMember}
                For Each r As Object In l.GetRows()
                    Items.Add(New CheckedListBoxItem(l.GetKeyValue(r), l.GetRowDisplayText(r)))
                Next
                Items.EndUpdate()
            End Set
        End Property

        ' The checked values joined by SeparatorChar, as EditValue holds them.
        Public Function GetCheckedItems() As Object
            Return String.Join(SeparatorChar & " ", (From i In Items Where i.CheckState = System.Windows.Forms.CheckState.Checked Select s = If(i.Value, "").ToString()).ToArray())
        End Function
    End Class
End Namespace
