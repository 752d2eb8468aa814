' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit (settings of a button editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Sub New()
            Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton())
    Buttons.HoldsDefaults = True
        End Sub
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection()
        Private m_textEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
            Get
                Return m_textEditStyle
            End Get
            Set(value As DevExpress.XtraEditors.Controls.TextEditStyles)
                m_textEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ButtonsStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Event ButtonClick As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
        Public Event ButtonPressed As DevExpress.XtraEditors.Controls.ButtonPressedEventHandler
        Friend Sub RaiseButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Friend Sub RaiseButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
    End Class
End Namespace
