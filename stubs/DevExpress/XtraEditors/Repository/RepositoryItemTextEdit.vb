' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemTextEdit (settings of a text editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties()
        Public ReadOnly Property MaskSettings As New DevExpress.XtraEditors.Mask.MaskSettings()
        Private m_maxLength As Integer
        Public Property MaxLength As Integer
            Get
                Return m_maxLength
            End Get
            Set(value As Integer)
                m_maxLength = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property CharacterCasing As System.Windows.Forms.CharacterCasing
        Public Property PasswordChar As Char
        Public Property UseSystemPasswordChar As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean
        Public Property HideSelection As Boolean = True
        Public Property UseReadOnlyAppearance As Boolean = True
        Public Property AutoComplete As Boolean
        Public Property Padding As System.Windows.Forms.Padding
        Public Property UseMaskAsDisplayFormat As Boolean
            Get
                Return Mask.UseMaskAsDisplayFormat
            End Get
            Set(value As Boolean)
                Mask.UseMaskAsDisplayFormat = value
            End Set
        End Property
        Public Property EditValueChangedDelayMode As Integer
        Public Event Spin As DevExpress.XtraEditors.Controls.SpinEventHandler
        Friend Sub RaiseSpin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
            RaiseEvent Spin(sender, e)
        End Sub
        ''' <summary>
        ''' Besides the base settings, this stub copies only Mask and MaxLength from another
        ''' text-edit item, whereas the suite's Assign copies all of a text editor's settings, such
        ''' as CharacterCasing, PasswordChar and NullValuePrompt.
        ''' </summary>
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim t As RepositoryItemTextEdit = TryCast(item, RepositoryItemTextEdit)
            If t Is Nothing Then Return
            Mask.Assign(t.Mask)
            m_maxLength = t.MaxLength
        End Sub
    End Class
End Namespace
