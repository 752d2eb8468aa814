' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.BaseEdit (an editor: a Windows Forms control hosting one real inner control, with EditValue).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_properties As RepositoryItem
        Protected m_editValue As Object
        Private m_oldEditValue As Object
        ' Above zero while the editor itself writes to its inner control.
        Protected m_updating As Integer
        Protected ReadOnly m_inner As Control
        Private m_errorProvider As ErrorProvider
        Private m_errorText As String = ""

        Public Sub New()
            m_properties = CreateRepositoryItem()
            m_properties.OwnerEdit = Me
            m_inner = CreateInnerControl()
            If m_inner IsNot Nothing Then
                m_inner.Dock = DockStyle.Fill
                Controls.Add(m_inner)
                AddHandler m_inner.KeyDown, AddressOf Inner_KeyDown
                AddHandler m_inner.KeyPress, AddressOf Inner_KeyPress
                AddHandler m_inner.KeyUp, AddressOf Inner_KeyUp
                AddHandler m_inner.Click, AddressOf Inner_Click
                AddHandler m_inner.DoubleClick, AddressOf Inner_DoubleClick
                AddHandler m_inner.MouseDown, AddressOf Inner_MouseDown
                AddHandler m_inner.MouseUp, AddressOf Inner_MouseUp
                AddHandler m_inner.GotFocus, AddressOf Inner_GotFocus
                AddHandler m_inner.LostFocus, AddressOf Inner_LostFocus
                AddHandler m_inner.TextChanged, AddressOf Inner_TextChanged
            End If
            SetStyle(ControlStyles.Selectable, False)
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Protected Overridable Function CreateInnerControl() As Control
            Return Nothing
        End Function

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return m_properties
            End Get
        End Property

        ' The name of the editor's kind, as the suite gives it.
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                ' A class derived from an editor gives its own class name here, while in the suite
                ' it keeps the name of the editor it derives from unless it overrides this
                ' property.
                Return [GetType]().Name
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return m_editValue
            End Get
            Set(value As Object)
                SetEditValueCore(value, False)
            End Set
        End Property

        Public ReadOnly Property OldEditValue As Object
            Get
                Return m_oldEditValue
            End Get
        End Property

        ' Set when the user starts to change the value (since the editor got the focus or was last validated);
        ' going True it raises Modified.
        Private m_isModified As Boolean
        Public Property IsModified As Boolean
            Get
                Return m_isModified
            End Get
            Set(value As Boolean)
                If m_isModified = value Then Return
                m_isModified = value
                If value Then RaiseEvent Modified(Me, EventArgs.Empty)
            End Set
        End Property

        ' True while the user works in the editor: its inner control holds the focus, so what it is given is
        ' the user's input (typed, picked or pasted), as the suite takes what its active editor is given.
        Protected ReadOnly Property IsUserEditing As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ' Stores a new value; fromUser is True when the inner control already shows it.
        Protected Function SetEditValueCore(value As Object, fromUser As Boolean) As Boolean
            If Object.Equals(m_editValue, value) Then
                If Not fromUser Then UpdateDisplay()
                Return True
            End If
            Dim e As New ChangingEventArgs(m_editValue, value)
            OnEditValueChanging(e)
            If e.Cancel Then
                UpdateDisplay()
                Return False
            End If
            m_oldEditValue = m_editValue
            m_editValue = e.NewValue
            If Not fromUser OrElse Not Object.Equals(e.NewValue, value) Then UpdateDisplay()
            If fromUser AndAlso IsUserEditing Then IsModified = True
            OnEditValueChanged(EventArgs.Empty)
            Return True
        End Function

        ' Shows m_editValue in the inner control.
        Protected Overridable Sub UpdateDisplay()
        End Sub

        ' Called when Properties change, so the inner control shows them.
        Protected Friend Overridable Sub PropertiesChanged()
            UpdateDisplay()
        End Sub

        Protected Overridable Sub OnEditValueChanging(e As ChangingEventArgs)
            RaiseEvent EditValueChanging(Me, e)
            m_properties.RaiseEditValueChanging(Me, e)
        End Sub

        ' While the editor's Properties are being initialized (BeginInit .. EndInit) the value set by the
        ' designer raises no EditValueChanged.
        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            If m_properties.IsLoading Then Return
            RaiseEvent EditValueChanged(Me, e)
            m_properties.RaiseEditValueChanged(Me, e)
        End Sub

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Modified As EventHandler
        ''' <summary>
        ''' Nothing in this stub raises InvalidValue, while the suite raises it when the editor's
        ''' value fails validation, for example when a Validating handler cancels.
        ''' </summary>
        Public Event InvalidValue As InvalidValueExceptionEventHandler

        Public Overrides Property Text As String
            Get
                If m_inner IsNot Nothing Then Return m_inner.Text
                Return MyBase.Text
            End Get
            Set(value As String)
                SetText(value)
            End Set
        End Property

        Protected Overridable Sub SetText(value As String)
            If m_inner IsNot Nothing Then
                m_inner.Text = value
            Else
                MyBase.Text = value
            End If
        End Sub

        Private Sub Inner_TextChanged(sender As Object, e As EventArgs)
            OnInnerTextChanged()
            OnTextChanged(e)
        End Sub

        ' The user (or code) changed the inner control's text.
        Protected Overridable Sub OnInnerTextChanged()
        End Sub

        Private Sub Inner_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            m_properties.RaiseKeyDown(Me, e)
        End Sub
        Private Sub Inner_KeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
            m_properties.RaiseKeyPress(Me, e)
        End Sub
        Private Sub Inner_KeyUp(sender As Object, e As KeyEventArgs)
            OnKeyUp(e)
            m_properties.RaiseKeyUp(Me, e)
        End Sub
        Private Sub Inner_Click(sender As Object, e As EventArgs)
            OnClick(e)
            m_properties.RaiseClick(Me, e)
        End Sub
        Private Sub Inner_DoubleClick(sender As Object, e As EventArgs)
            OnDoubleClick(e)
            m_properties.RaiseDoubleClick(Me, e)
        End Sub
        Private Sub Inner_MouseDown(sender As Object, e As MouseEventArgs)
            OnMouseDown(e)
            m_properties.RaiseMouseDown(Me, e)
        End Sub
        Private Sub Inner_MouseUp(sender As Object, e As MouseEventArgs)
            OnMouseUp(e)
            m_properties.RaiseMouseUp(Me, e)
        End Sub
        Private Sub Inner_GotFocus(sender As Object, e As EventArgs)
            OnGotFocus(e)
        End Sub
        Private Sub Inner_LostFocus(sender As Object, e As EventArgs)
            OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If m_inner IsNot Nothing AndAlso Not m_inner.Focused AndAlso m_inner.CanFocus Then
                m_inner.Focus()
                Return
            End If
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            IsModified = False
            MyBase.OnEnter(e)
            m_properties.RaiseEnter(Me, e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            m_properties.RaiseLeave(Me, e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            m_properties.RaiseValidating(Me, e)
        End Sub

        ' A validated value is no longer modified: the next change raises Modified again.
        Protected Overrides Sub OnValidated(e As EventArgs)
            IsModified = False
            MyBase.OnValidated(e)
        End Sub

        Public Shadows Function Focus() As Boolean
            If m_inner IsNot Nothing AndAlso m_inner.CanFocus Then Return m_inner.Focus()
            Return MyBase.Focus()
        End Function

        Public Shadows Sub [Select]()
            If m_inner IsNot Nothing Then
                m_inner.Select()
            Else
                MyBase.Select()
            End If
        End Sub

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ' Runs the Validating handlers now; False when one of them cancels.
        Public Function DoValidate() As Boolean
            Dim e As New CancelEventArgs()
            OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function

        Public Sub Reset()
            EditValue = Nothing
        End Sub

        Public Sub RefreshEditValue()
            UpdateDisplay()
        End Sub

        ' An error shown beside the editor ("" clears it).
        Public Property ErrorText As String
            Get
                Return m_errorText
            End Get
            Set(value As String)
                m_errorText = If(value, "")
                If m_errorProvider Is Nothing AndAlso m_errorText = "" Then Return
                If m_errorProvider Is Nothing Then m_errorProvider = New ErrorProvider()
                ' A plain Windows Forms ErrorProvider shows the error here, with its own icon and
                ' blinking, while the suite draws the error icon inside the editor itself.
                m_errorProvider.SetError(Me, m_errorText)
            End Set
        End Property

        ''' <summary>
        ''' ErrorIcon is only stored and the ErrorProvider never uses it, while the suite shows this
        ''' image in place of its default error icon.
        ''' </summary>
        Public Property ErrorIcon As Image
        ''' <summary>
        ''' The tooltip properties down to ToolTipController are only stored, so no hint appears,
        ''' while the suite shows these hints when the mouse rests on the editor.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ShowToolTips As Boolean = True
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
        Public Property StyleController As Object
        Public Property MenuManager As Object
        ''' <summary>
        ''' EnterMoveNextControl is only stored, so Enter does not move the focus, while the suite
        ''' moves the focus to the next control when it is True.
        ''' </summary>
        Public Property EnterMoveNextControl As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property AutoSizeInLayoutControl As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return m_properties.ReadOnly
            End Get
            Set(value As Boolean)
                m_properties.ReadOnly = value
            End Set
        End Property
        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return m_properties.LookAndFeel
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_properties.BeginInit()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_properties.EndInit()
        End Sub
    End Class
End Namespace
