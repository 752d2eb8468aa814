' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.CheckedComboBoxEdit (a text box whose drop-down is a checked list; EditValue is the checked values joined by Properties.SeparatorChar).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Private m_popup As ToolStripDropDown
        Private m_list As CheckedListBox

        Public Sub New()
            MyBase.New()
            AddHandler Properties.Items.ItemCheckChanged, AddressOf Items_ItemCheckChanged
            AddHandler Properties.Items.Changed, AddressOf Items_Changed
            If InnerTextBox IsNot Nothing Then InnerTextBox.ReadOnly = True
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If InnerTextBox IsNot Nothing Then InnerTextBox.ReadOnly = True
        End Sub

        Private Function CheckedValues() As List(Of String)
            Dim result As New List(Of String)
            If m_editValue Is Nothing OrElse IsDBNull(m_editValue) Then Return result
            For Each s As String In m_editValue.ToString().Split(Properties.SeparatorChar)
                If s.Trim() <> "" Then result.Add(s.Trim())
            Next
            Return result
        End Function

        Protected Overrides Sub UpdateDisplay()
            If Properties Is Nothing Then Return
            Dim vals As List(Of String) = CheckedValues()
            Dim texts As New List(Of String)
            m_updating += 1
            Try
                For Each i As CheckedListBoxItem In Properties.Items
                    Dim isOn As Boolean = vals.Contains(If(i.Value, "").ToString())
                    i.CheckState = If(isOn, CheckState.Checked, CheckState.Unchecked)
                    If isOn Then texts.Add(i.ToString())
                Next
                If m_inner IsNot Nothing Then m_inner.Text = String.Join(Properties.SeparatorChar & " ", texts)
            Finally
                m_updating -= 1
            End Try
        End Sub

        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        ' The value held checks its items; an item added checked adds its value to the value held.
        Private Sub Items_Changed(sender As Object, e As EventArgs)
            Dim vals As List(Of String) = CheckedValues()
            Dim added As String() = (From i In Properties.Items Where i.CheckState = CheckState.Checked AndAlso Not vals.Contains(If(i.Value, "").ToString()) Select v = If(i.Value, "").ToString()).ToArray()
            If added.Length > 0 Then
                EditValue = String.Join(Properties.SeparatorChar & " ", vals.Concat(added).ToArray())
            End If
            UpdateDisplay()
        End Sub

        Private Sub Items_ItemCheckChanged(sender As Object, e As EventArgs)
            If m_updating > 0 Then Return
            RefreshEditValue()
        End Sub

        ' Makes EditValue from the items now checked.
        Public Shadows Sub RefreshEditValue()
            Dim v As String = CStr(Properties.GetCheckedItems())
            EditValue = If(v = "", Nothing, CObj(v))
            UpdateDisplay()
        End Sub

        Public Sub SetEditValue(value As Object)
            EditValue = value
        End Sub

        Public Sub CheckAll()
            SetAll(CheckState.Checked)
        End Sub

        Public Sub UnCheckAll()
            SetAll(CheckState.Unchecked)
        End Sub

        Private Sub SetAll(state As CheckState)
            m_updating += 1
            For Each i As CheckedListBoxItem In Properties.Items
                i.CheckState = state
            Next
            m_updating -= 1
            RefreshEditValue()
        End Sub

        Protected Overrides Sub PerformButtonClick(button As EditorButton)
            MyBase.PerformButtonClick(button)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then ShowPopup()
        End Sub

        ' Opens the checked list below the editor.
        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not IsHandleCreated Then Return
            If m_popup Is Nothing Then
                m_list = New CheckedListBox() With {.CheckOnClick = True, .BorderStyle = System.Windows.Forms.BorderStyle.None}
                AddHandler m_list.ItemCheck, AddressOf List_ItemCheck
                m_popup = New ToolStripDropDown() With {.Padding = Padding.Empty}
                m_popup.Items.Add(New ToolStripControlHost(m_list) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False})
                AddHandler m_popup.Closed, Sub(s, e) OnPopupClosed()
            End If
            m_updating += 1
            m_list.Items.Clear()
            For Each i As CheckedListBoxItem In Properties.Items
                m_list.Items.Add(i, i.CheckState)
            Next
            m_updating -= 1
            Dim host As ToolStripItem = m_popup.Items(0)
            host.Size = New System.Drawing.Size(Math.Max(Width, Properties.PopupFormMinSize.Width), Math.Min(Properties.Items.Count, Properties.DropDownRows) * m_list.ItemHeight + 6)
            m_popup.Show(Me, New System.Drawing.Point(0, Height))
        End Sub

        Public Overrides Sub ClosePopup()
            If m_popup IsNot Nothing Then m_popup.Close()
        End Sub

        Private Sub List_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs)
            If m_updating > 0 Then Return
            ' A box ticked in the open list changes its item at once, and through
            ' Items_ItemCheckChanged the EditValue too; DevExpress's drop-down has OK and Cancel
            ' buttons and applies the checks only on OK.
            Properties.Items(e.Index).CheckState = e.NewValue
        End Sub

        Private Sub OnPopupClosed()
        End Sub
    End Class
End Namespace
