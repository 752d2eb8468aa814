' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.MemoEdit (a text editor on a multi-line TextBox).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New TextBox() With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If InnerTextBox Is Nothing Then Return
            InnerTextBox.ScrollBars = Properties.ScrollBars
            InnerTextBox.WordWrap = Properties.WordWrap
            InnerTextBox.AcceptsReturn = Properties.AcceptsReturn
            InnerTextBox.AcceptsTab = Properties.AcceptsTab
        End Sub

        Public Property UseOptimizedRendering As Boolean

        ''' <summary>
        ''' Lines can only be read here, unlike the suite's MemoEdit, whose Lines can also be set.
        ''' </summary>
        Public ReadOnly Property Lines As String()
            Get
                Return If(InnerTextBox Is Nothing, New String() {}, InnerTextBox.Lines)
            End Get
        End Property
    End Class
End Namespace
