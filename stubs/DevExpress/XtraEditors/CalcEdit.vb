' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.CalcEdit (a number editor on a TextBox; EditValue and Value are Decimal).
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class CalcEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New()
            m_editValue = 0D
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCalcEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property IsNumeric As Boolean
            Get
                Return True
            End Get
        End Property

        Public Event ValueChanged As EventHandler

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Property Value As Decimal
            Get
                If m_editValue Is Nothing OrElse IsDBNull(m_editValue) Then Return 0D
                Dim d As Decimal
                If Decimal.TryParse(m_editValue.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
                Return 0D
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class
End Namespace
