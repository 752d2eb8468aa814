' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.PopupBaseEdit (an editor with a drop-down; on a ComboBox its list is the drop-down).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Implements DevExpress.Utils.Win.IPopupControl

        Public Sub New()
            MyBase.New()
            Dim cb As ComboBox = InnerCombo
            If cb IsNot Nothing Then
                AddHandler cb.DropDown, AddressOf Combo_DropDown
                AddHandler cb.DropDownClosed, AddressOf Combo_DropDownClosed
                AddHandler cb.SelectionChangeCommitted, AddressOf Combo_SelectionChangeCommitted
                AddHandler cb.SelectedIndexChanged, AddressOf Combo_SelectionChangeCommitted
                AddHandler cb.KeyPress, AddressOf Combo_KeyPress
                AddHandler cb.Leave, AddressOf Combo_Leave
                Dim icb As InnerComboBox = TryCast(cb, InnerComboBox)
                If icb IsNot Nothing Then icb.WheelHandler = Function(up) RaiseSpin(up) OrElse Properties.ReadOnly
            End If
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Protected ReadOnly Property InnerCombo As ComboBox
            Get
                Return TryCast(m_inner, ComboBox)
            End Get
        End Property

        Public Event Popup As EventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As ClosedEventHandler
        Public Event QueryPopUp As CancelEventHandler
        ''' <summary>
        ''' QueryCloseUp is never raised here, so closing cannot be cancelled, unlike the suite,
        ''' which raises it before the popup closes.
        ''' </summary>
        Public Event QueryCloseUp As CancelEventHandler

        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible AndAlso b.Kind <> ButtonPredefines.Combo AndAlso b.Kind <> ButtonPredefines.DropDown
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return InnerCombo IsNot Nothing AndAlso InnerCombo.DroppedDown
            End Get
        End Property

        ' True while ShowPopup opens the list (then no button was pressed).
        Private m_showingPopup As Boolean

        Public Overridable Sub ShowPopup()
            If InnerCombo Is Nothing OrElse Properties.ReadOnly OrElse InnerCombo.DroppedDown Then Return
            m_showingPopup = True
            Try
                If Not InnerCombo.Focused Then InnerCombo.Focus()
                InnerCombo.DroppedDown = True
            Catch ex As Exception
            Finally
                m_showingPopup = False
            End Try
        End Sub

        Public Overridable Sub ClosePopup()
            If InnerCombo IsNot Nothing AndAlso InnerCombo.DroppedDown Then InnerCombo.DroppedDown = False
        End Sub

        Public Sub CancelPopup()
            ClosePopup()
        End Sub

        ' Fills the list before it opens.
        Protected Overridable Sub OnBeforePopup()
        End Sub

        ' The user picked list entry index.
        Protected Overridable Sub OnListItemPicked(index As Integer)
        End Sub

        ' The user left the editor, or pressed Enter, after typing.
        Protected Overridable Sub CommitText()
        End Sub

        Private Sub Combo_DropDown(sender As Object, e As EventArgs)
            If Properties.ReadOnly Then
                BeginInvoke(New MethodInvoker(Sub() InnerCombo.DroppedDown = False))
                Return
            End If
            ' Text typed but not yet taken stays in the box while the list is refilled.
            Dim typed As String = InnerCombo.Text
            Dim keepTyped As Boolean = InnerCombo.SelectedIndex < 0 AndAlso typed <> "" AndAlso Properties.TextEditStyle = TextEditStyles.Standard
            If Not m_showingPopup Then
                Dim b As EditorButton = Properties.Buttons.FirstOrDefault(Function(x) x.Kind = ButtonPredefines.Combo OrElse x.Kind = ButtonPredefines.DropDown)
                If b IsNot Nothing Then
                    PerformButtonPressed(b)
                    PerformButtonClick(b)
                End If
            End If
            Dim q As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, q)
            Properties.RaiseQueryPopUp(Me, q)
            If q.Cancel Then
                BeginInvoke(New MethodInvoker(Sub() InnerCombo.DroppedDown = False))
                Return
            End If
            OnBeforePopup()
            If keepTyped AndAlso InnerCombo.Text <> typed Then
                m_updating += 1
                InnerCombo.Text = typed
                InnerCombo.SelectionStart = typed.Length
                m_updating -= 1
            End If
            RaisePopupEvent()
        End Sub

        Private Sub Combo_DropDownClosed(sender As Object, e As EventArgs)
            RaiseCloseUpEvents()
        End Sub

        ' Raises CloseUp and Closed, as the drop-down closes.
        Protected Sub RaiseCloseUpEvents()
            ' CloseMode is always Normal and AcceptValue always True here, even after CancelPopup
            ' or Esc, unlike the suite, which reports a cancelled close with AcceptValue False and
            ' CloseMode Cancel.
            Dim cu As New CloseUpEventArgs(EditValue, True, PopupCloseMode.Normal)
            RaiseEvent CloseUp(Me, cu)
            Properties.RaiseCloseUp(Me, cu)
            Dim ce As New ClosedEventArgs(PopupCloseMode.Normal)
            RaiseEvent Closed(Me, ce)
            Properties.RaiseClosed(Me, ce)
        End Sub

        Private Sub Combo_SelectionChangeCommitted(sender As Object, e As EventArgs)
            If m_updating > 0 Then Return
            If Properties.ReadOnly Then
                UpdateDisplay()
                Return
            End If
            OnListItemPicked(InnerCombo.SelectedIndex)
        End Sub

        Private Sub Combo_KeyPress(sender As Object, e As KeyPressEventArgs)
            If Properties.ReadOnly OrElse (Properties.TextEditStyle <> TextEditStyles.Standard AndAlso Not Char.IsControl(e.KeyChar)) Then
                e.Handled = True
            ElseIf e.KeyChar = ChrW(13) Then
                CommitText()
            End If
        End Sub

        Private Sub Combo_Leave(sender As Object, e As EventArgs)
            CommitText()
        End Sub

        ' The drop-down here is the inner control's own list, not a window of the editor.
        Public ReadOnly Property PopupWindow As Control Implements DevExpress.Utils.Win.IPopupControl.PopupWindow
            Get
                Return Nothing
            End Get
        End Property

        ' Raises Popup, as the drop-down opens.
        Protected Sub RaisePopupEvent()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If InnerCombo IsNot Nothing Then InnerCombo.MaxLength = Math.Max(0, Properties.MaxLength)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If InnerCombo IsNot Nothing AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not e.Alt AndAlso Not InnerCombo.DroppedDown Then
                If RaiseSpin(e.KeyCode = Keys.Up) OrElse Properties.ReadOnly Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            End If
            If e.KeyCode = Keys.F4 AndAlso InnerCombo IsNot Nothing Then
                ShowPopup()
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ' Fills the inner combo box with texts, keeping the editor's own events quiet.
        Protected Sub SetComboItems(texts As IList(Of String))
            Dim cb As ComboBox = InnerCombo
            If cb Is Nothing Then Return
            m_updating += 1
            Try
                cb.BeginUpdate()
                cb.Items.Clear()
                For Each t As String In texts
                    cb.Items.Add(t)
                Next
                cb.EndUpdate()
            Finally
                m_updating -= 1
            End Try
        End Sub

        ' Shows list entry index (or, for -1, the given text) in the inner combo box.
        Protected Sub ShowComboEntry(index As Integer, text As String)
            Dim cb As ComboBox = InnerCombo
            If cb Is Nothing Then Return
            m_updating += 1
            Try
                If index >= cb.Items.Count Then index = -1
                If cb.SelectedIndex <> index Then cb.SelectedIndex = index
                If index < 0 AndAlso cb.Text <> text Then cb.Text = text
            Finally
                m_updating -= 1
            End Try
        End Sub
    End Class
End Namespace
