' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ComboBoxEdit (a combo box of Properties.Items; EditValue is the item picked or the text typed).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Private m_lastIndex As Integer = -1

        Public Sub New()
            MyBase.New()
            FillItems()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New InnerComboBox() With {.DropDownStyle = ComboBoxStyle.DropDown, .IntegralHeight = False}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Private Sub FillItems()
            Dim texts As New List(Of String)
            For Each o As Object In Properties.Items
                texts.Add(ItemText(o))
            Next
            SetComboItems(texts)
            If InnerCombo IsNot Nothing Then InnerCombo.MaxDropDownItems = Math.Max(1, Properties.DropDownRows)
        End Sub

        Private Shared Function ItemText(o As Object) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            Return o.ToString()
        End Function

        Private Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return -1
            For i As Integer = 0 To Properties.Items.Count - 1
                If Object.Equals(Properties.Items(i), value) Then Return i
            Next
            Dim s As String = value.ToString()
            For i As Integer = 0 To Properties.Items.Count - 1
                If ItemText(Properties.Items(i)) = s Then Return i
            Next
            Return -1
        End Function

        Protected Friend Overrides Sub PropertiesChanged()
            If InnerCombo IsNot Nothing AndAlso InnerCombo.Items.Count <> Properties.Items.Count Then FillItems()
            MyBase.PropertiesChanged()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If InnerCombo Is Nothing Then Return
            ' The list is refilled only when its count differs from Properties.Items, so an item
            ' replaced in place keeps its old text in the drop-down; DevExpress shows
            ' Properties.Items as they stand.
            If InnerCombo.Items.Count <> Properties.Items.Count Then FillItems()
            Dim i As Integer = IndexOfValue(m_editValue)
            ShowComboEntry(i, FormatValue(m_editValue, False))
            CheckIndexChanged()
        End Sub

        Private Sub CheckIndexChanged()
            Dim i As Integer = SelectedIndex
            If i = m_lastIndex Then Return
            m_lastIndex = i
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnInnerTextChanged()
            If m_updating > 0 OrElse InnerCombo Is Nothing Then Return
            Dim i As Integer = InnerCombo.SelectedIndex
            If i >= 0 AndAlso i < Properties.Items.Count AndAlso ItemText(Properties.Items(i)) = InnerCombo.Text Then
                SetEditValueCore(Properties.Items(i), True)
            ElseIf Properties.TextEditStyle = TextEditStyles.Standard Then
                SetEditValueCore(If(InnerCombo.Text = "", Nothing, CObj(InnerCombo.Text)), True)
            End If
            CheckIndexChanged()
        End Sub

        Protected Overrides Sub OnListItemPicked(index As Integer)
            If index >= 0 AndAlso index < Properties.Items.Count Then SetEditValueCore(Properties.Items(index), True)
            CheckIndexChanged()
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(m_editValue)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Properties.Items.Count Then
                    EditValue = Properties.Items(value)
                Else
                    EditValue = Nothing
                End If
            End Set
        End Property

        ' The editor's value, whether or not Items holds it.
        Public Property SelectedItem As Object
            Get
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property
    End Class
End Namespace
