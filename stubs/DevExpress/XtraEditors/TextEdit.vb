' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.TextEdit (a text editor on a TextBox; a numeric or date mask makes EditValue a Decimal or Date).
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            MyBase.New()
            Dim tb As TextBox = TryCast(m_inner, TextBox)
            If tb IsNot Nothing Then
                AddHandler tb.Leave, AddressOf TextBox_Leave
                AddHandler tb.Enter, AddressOf TextBox_Enter
            End If
            ApplyProperties()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New TextBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Friend ReadOnly Property InnerTextBox As TextBox
            Get
                Return TryCast(m_inner, TextBox)
            End Get
        End Property

        ' What kind of value the typed text stands for.
        Protected Overridable ReadOnly Property IsNumeric As Boolean
            Get
                Return Properties.Mask.MaskType = MaskType.Numeric OrElse Properties.MaskSettings.IsNumeric
            End Get
        End Property

        Protected Overridable ReadOnly Property IsDateTime As Boolean
            Get
                Return Properties.Mask.MaskType = MaskType.DateTime OrElse Properties.MaskSettings.IsDateTime
            End Get
        End Property

        Private ReadOnly Property MaskString As String
            Get
                If Not String.IsNullOrEmpty(Properties.Mask.EditMask) Then Return Properties.Mask.EditMask
                Return Properties.MaskSettings.MaskExpression
            End Get
        End Property

        ' The value that typed text stands for. A "p" (percent) mask holds the fraction: the number the user
        ' types (or the shown "5 %") is a percent, 5 is held as 0.05; text that code gives the editor is the value
        ' itself unless it shows a "%". A "P" mask holds the number as typed.
        Protected Overridable Function ParseText(text As String) As Object
            ' The mask only parses and formats here, so any keystroke is accepted, whereas a
            ' DevExpress mask blocks characters the mask does not allow.
            If IsNumeric Then
                If String.IsNullOrWhiteSpace(text) Then Return Nothing
                Dim s As String = text.Trim()
                Dim neg As Boolean = s.StartsWith("(") AndAlso s.EndsWith(")")
                s = s.Trim("("c, ")"c, "%"c, " "c)
                Dim d As Decimal
                If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                    If MaskString.StartsWith("p", StringComparison.Ordinal) AndAlso (IsUserEditing OrElse text.Contains("%")) Then d /= 100D
                    Return If(neg, -d, d)
                End If
                Return m_editValue
            End If
            If IsDateTime Then
                If String.IsNullOrWhiteSpace(text) Then Return Nothing
                Dim dt As Date
                If Date.TryParse(text, dt) Then Return dt
                Return m_editValue
            End If
            Return text
        End Function

        ' The text that shows a value: the display format when not editing.
        Protected Overridable Function FormatValue(value As Object, editing As Boolean) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim fmt As DevExpress.Utils.FormatInfo = If(editing, Properties.EditFormat, Properties.DisplayFormat)
            If fmt.FormatType <> DevExpress.Utils.FormatType.None AndAlso Not String.IsNullOrEmpty(fmt.FormatString) Then
                Return fmt.GetDisplayText(value)
            End If
            If (IsNumeric OrElse IsDateTime) AndAlso Not String.IsNullOrEmpty(MaskString) AndAlso TypeOf value Is IFormattable Then
                Try
                    Dim v As Object = value
                    If IsNumeric AndAlso Not TypeOf v Is Decimal Then
                        Dim d As Decimal
                        If Decimal.TryParse(v.ToString(), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then v = d
                    End If
                    ' "P" shows the number held with a percent sign (the format would multiply it by 100).
                    If IsNumeric AndAlso MaskString.StartsWith("P", StringComparison.Ordinal) AndAlso TypeOf v Is Decimal Then v = DirectCast(v, Decimal) / 100D
                    Return DirectCast(v, IFormattable).ToString(MaskString, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function

        Protected Overrides Sub UpdateDisplay()
            If m_inner Is Nothing Then Return
            m_updating += 1
            Try
                Dim t As String = FormatValue(m_editValue, m_inner.Focused)
                If m_inner.Text <> t Then m_inner.Text = t
            Finally
                m_updating -= 1
            End Try
        End Sub

        Protected Overrides Sub OnInnerTextChanged()
            If m_updating > 0 Then Return
            SetEditValueCore(ParseText(m_inner.Text), True)
        End Sub

        ' A plain TextEdit holds its text as its value, also when the text set is the one the box already shows
        ' (the TextBox then raises no TextChanged): Text = "" leaves EditValue "".
        Protected Overrides Sub SetText(value As String)
            Dim shown As Boolean = m_inner IsNot Nothing AndAlso m_inner.Text = value
            MyBase.SetText(value)
            If shown AndAlso [GetType]() Is GetType(TextEdit) AndAlso Not IsNumeric AndAlso Not IsDateTime Then SetEditValueCore(m_inner.Text, True)
        End Sub

        Private Sub TextBox_Leave(sender As Object, e As EventArgs)
            If IsNumeric OrElse IsDateTime OrElse Properties.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None Then UpdateDisplay()
        End Sub

        Private Sub TextBox_Enter(sender As Object, e As EventArgs)
            If Properties.EditFormat.FormatType <> DevExpress.Utils.FormatType.None Then UpdateDisplay()
        End Sub

        Protected Friend Overrides Sub PropertiesChanged()
            ApplyProperties()
            MyBase.PropertiesChanged()
        End Sub

        Protected Overridable Sub ApplyProperties()
            Dim tb As TextBox = InnerTextBox
            If tb IsNot Nothing Then
                tb.ReadOnly = Properties.ReadOnly
                ' A MaxLength of 0 means no limit in DevExpress, but here it becomes the TextBox
                ' cap of 32767 characters.
                tb.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
                tb.CharacterCasing = Properties.CharacterCasing
                ' Setting PasswordChar back to none leaves the previous character on the box here,
                ' whereas DevExpress then shows the text plainly.
                If Properties.PasswordChar <> Nothing Then tb.PasswordChar = Properties.PasswordChar
                tb.UseSystemPasswordChar = Properties.UseSystemPasswordChar
                ' Center and Near both align left here, whereas DevExpress centers the text for
                ' Center.
                tb.TextAlign = If(Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not e.Handled AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Public Event Spin As DevExpress.XtraEditors.Controls.SpinEventHandler

        ' Raises Spin for the arrow keys; True when a handler took it.
        Protected Function RaiseSpin(isUp As Boolean) As Boolean
            Dim e As New DevExpress.XtraEditors.Controls.SpinEventArgs(isUp)
            RaiseEvent Spin(Me, e)
            Properties.RaiseSpin(Me, e)
            Return e.Handled
        End Function

        Public Sub SelectAll()
            If InnerTextBox IsNot Nothing Then InnerTextBox.SelectAll()
            If TypeOf m_inner Is ComboBox Then DirectCast(m_inner, ComboBox).SelectAll()
        End Sub

        Public Property SelectionStart As Integer
            Get
                If TypeOf m_inner Is ComboBox Then Return DirectCast(m_inner, ComboBox).SelectionStart
                Return If(InnerTextBox Is Nothing, 0, InnerTextBox.SelectionStart)
            End Get
            Set(value As Integer)
                If InnerTextBox IsNot Nothing Then InnerTextBox.SelectionStart = value
                If TypeOf m_inner Is ComboBox Then DirectCast(m_inner, ComboBox).SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                If TypeOf m_inner Is ComboBox Then Return DirectCast(m_inner, ComboBox).SelectionLength
                Return If(InnerTextBox Is Nothing, 0, InnerTextBox.SelectionLength)
            End Get
            Set(value As Integer)
                If InnerTextBox IsNot Nothing Then InnerTextBox.SelectionLength = value
                If TypeOf m_inner Is ComboBox Then DirectCast(m_inner, ComboBox).SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                If InnerTextBox IsNot Nothing Then Return InnerTextBox.SelectedText
                If TypeOf m_inner Is ComboBox Then Return DirectCast(m_inner, ComboBox).SelectedText
                Return ""
            End Get
            Set(value As String)
                If InnerTextBox IsNot Nothing Then InnerTextBox.SelectedText = value
                If TypeOf m_inner Is ComboBox Then DirectCast(m_inner, ComboBox).SelectedText = value
            End Set
        End Property

        Public Sub DeselectAll()
            SelectionLength = 0
        End Sub

        Public Sub Copy()
            If InnerTextBox IsNot Nothing Then InnerTextBox.Copy()
        End Sub

        Public Sub Paste()
            If InnerTextBox IsNot Nothing Then InnerTextBox.Paste()
        End Sub

    End Class
End Namespace
