' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.CheckEdit (a check box; EditValue is Properties.ValueChecked or ValueUnchecked).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits BaseEdit

        Public Sub New()
            MyBase.New()
            AddHandler Box.CheckStateChanged, AddressOf Box_CheckStateChanged
            m_editValue = Properties.ValueUnchecked
            ApplyProperties()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        ''' <summary>
        ''' This stub wraps a WinForms CheckBox, while the DevExpress CheckEdit draws its own check
        ''' box.
        ''' </summary>
        Protected Overrides Function CreateInnerControl() As Control
            Return New CheckBox() With {.AutoCheck = True}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(m_inner, CheckBox)
            End Get
        End Property

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Private Function StateOf(value As Object) As CheckState
            If value Is Nothing OrElse IsDBNull(value) Then
                If Properties.AllowGrayed Then Return CheckState.Indeterminate
                Return CheckState.Unchecked
            End If
            If RepositoryItemLookUpEditBase.ValuesEqual(value, Properties.ValueChecked) Then Return CheckState.Checked
            If RepositoryItemLookUpEditBase.ValuesEqual(value, Properties.ValueUnchecked) Then Return CheckState.Unchecked
            If Properties.AllowGrayed Then Return CheckState.Indeterminate
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Return CheckState.Unchecked
        End Function

        Private Function ValueOf(state As CheckState) As Object
            Select Case state
                Case CheckState.Checked : Return Properties.ValueChecked
                Case CheckState.Unchecked : Return Properties.ValueUnchecked
                Case Else : Return Properties.ValueGrayed
            End Select
        End Function

        Protected Overrides Sub UpdateDisplay()
            Dim b As CheckBox = TryCast(m_inner, CheckBox)
            If b Is Nothing Then Return
            Dim st As CheckState = StateOf(m_editValue)
            If b.CheckState = st Then Return
            m_updating += 1
            Try
                b.CheckState = st
            Finally
                m_updating -= 1
            End Try
            RaiseChecked()
        End Sub

        Private Sub Box_CheckStateChanged(sender As Object, e As EventArgs)
            If m_updating > 0 Then Return
            If Not SetEditValueCore(ValueOf(Box.CheckState), True) Then Return
            RaiseChecked()
        End Sub

        Private Sub RaiseChecked()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me, EventArgs.Empty)
        End Sub

        Protected Friend Overrides Sub PropertiesChanged()
            ApplyProperties()
            MyBase.PropertiesChanged()
        End Sub

        Private Sub ApplyProperties()
            Dim b As CheckBox = TryCast(m_inner, CheckBox)
            If b Is Nothing Then Return
            b.Text = Properties.Caption
            b.AutoCheck = Not Properties.ReadOnly
            b.ThreeState = Properties.AllowGrayed
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return StateOf(m_editValue) = CheckState.Checked
            End Get
            Set(value As Boolean)
                EditValue = ValueOf(If(value, CheckState.Checked, CheckState.Unchecked))
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return StateOf(m_editValue)
            End Get
            Set(value As CheckState)
                EditValue = ValueOf(value)
            End Set
        End Property
    End Class
End Namespace
