' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SpinEdit (a number editor on a TextBox stepped by the arrow keys; Value is Decimal).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class SpinEdit
        Inherits BaseSpinEdit

        Public Sub New()
            MyBase.New()
            m_editValue = 0D
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property IsNumeric As Boolean
            Get
                Return True
            End Get
        End Property

        Public Property Value As Decimal
            Get
                If m_editValue Is Nothing OrElse IsDBNull(m_editValue) Then Return 0D
                Dim d As Decimal
                If Decimal.TryParse(m_editValue.ToString(), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
                Return 0D
            End Get
            Set(value As Decimal)
                If Properties.MaxValue > Properties.MinValue Then value = Math.Min(Math.Max(value, Properties.MinValue), Properties.MaxValue)
                EditValue = value
            End Set
        End Property

        ''' <summary>
        ''' Only the Up and Down keys step the value here, whereas a DevExpress SpinEdit also has
        ''' spin buttons and steps on the mouse wheel.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not Properties.ReadOnly Then
                If Not RaiseSpin(e.KeyCode = Keys.Up) Then Value += If(e.KeyCode = Keys.Up, Properties.Increment, -Properties.Increment)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class
End Namespace
