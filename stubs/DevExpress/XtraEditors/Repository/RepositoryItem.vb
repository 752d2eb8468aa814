' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItem (the settings and events an editor shares with grid columns).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private m_readOnly As Boolean
        Private m_initCount As Integer

        Public Sub New()
        End Sub

        ' The editor these settings belong to (Nothing for a grid column's item).
        Public Property OwnerEdit As BaseEdit
        Public Property Name As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()
        Public Property AutoHeight As Boolean = True
        Public Property ExportMode As ExportMode
        Public Property BorderStyle As BorderStyles
        Public Property AllowFocused As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property EditValueChangedDelay As Integer
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property NullText As String = ""
        Public Property Enabled As Boolean = True
        Public Property AccessibleRole As System.Windows.Forms.AccessibleRole

        Public Property [ReadOnly] As Boolean
            Get
                Return m_readOnly
            End Get
            Set(value As Boolean)
                m_readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return m_initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_initCount > 0 Then m_initCount -= 1
            OnPropertiesChanged()
        End Sub

        ''' <summary>
        ''' BeginUpdate shares the init counter in this stub, so IsLoading also reads True during an
        ''' update and EndUpdate simply runs EndInit; the library keeps an update lock apart from
        ''' initialization.
        ''' </summary>
        Public Sub BeginUpdate()
            m_initCount += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        ' Tells the owning editor to show the changed settings.
        Protected Sub OnPropertiesChanged()
            If m_initCount = 0 AndAlso OwnerEdit IsNot Nothing Then OwnerEdit.PropertiesChanged()
        End Sub

        Public Overridable Function GetDisplayText(editValue As Object) As String
            Return GetDisplayText(DisplayFormat, editValue)
        End Function

        Public Overridable Function GetDisplayText(format As FormatInfo, editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            If format Is Nothing Then Return editValue.ToString()
            Return format.GetDisplayText(editValue)
        End Function

        ''' <summary>
        ''' Assign here copies only the read-only flag, null text, export mode, border style,
        ''' Appearance and the two formats, and leaves the other settings, such as AutoHeight and
        ''' the other appearances, unchanged; the library's Assign copies those as well.
        ''' </summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing Then Return
            m_readOnly = item.ReadOnly
            NullText = item.NullText
            ExportMode = item.ExportMode
            BorderStyle = item.BorderStyle
            Appearance.Assign(item.Appearance)
            DisplayFormat.FormatType = item.DisplayFormat.FormatType
            DisplayFormat.FormatString = item.DisplayFormat.FormatString
            EditFormat.FormatType = item.EditFormat.FormatType
            EditFormat.FormatString = item.EditFormat.FormatString
        End Sub

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Validating As CancelEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        ' Raised by the editor that shows this item, with the editor as sender.
        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Friend Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub
        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Friend Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Friend Sub RaiseKeyUp(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyUp(sender, e)
        End Sub
        Friend Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Friend Sub RaiseDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub
        Friend Sub RaiseEnter(sender As Object, e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub
        Friend Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub
        Friend Sub RaiseMouseDown(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseDown(sender, e)
        End Sub
        Friend Sub RaiseMouseUp(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseUp(sender, e)
        End Sub
    End Class
End Namespace
