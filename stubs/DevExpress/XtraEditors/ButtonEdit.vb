' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ButtonEdit (a text editor with the buttons of Properties.Buttons beside it).
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ButtonEdit
        Inherits TextEdit

        Private m_bar As FlowLayoutPanel

        Public Sub New()
            MyBase.New()
            AddHandler Properties.Buttons.Changed, AddressOf Buttons_Changed
            BuildButtons()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Private Sub Buttons_Changed(sender As Object, e As EventArgs)
            BuildButtons()
        End Sub

        ' False for the kinds of button that the inner control draws itself (a combo's arrow).
        Protected Overridable Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible
        End Function

        Protected Sub BuildButtons()
            If m_bar Is Nothing Then
                m_bar = New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                Controls.Add(m_bar)
                m_bar.SendToBack()
            End If
            m_bar.Controls.Clear()
            For Each b As EditorButton In Properties.Buttons
                If Not ShowsButton(b) Then Continue For
                Dim btn As New Button() With {.Tag = b, .TabStop = False, .Margin = Padding.Empty, .Enabled = b.Enabled, .FlatStyle = FlatStyle.Flat}
                btn.Width = If(b.Width > 0, b.Width, 20)
                ' Room for the glyph (Mono draws no text in a smaller button).
                btn.Height = Math.Max(Height, 20)
                btn.Image = b.Image
                btn.Text = If(b.Image Is Nothing, ButtonText(b), "")
                btn.Font = New Font(SystemFonts.DefaultFont.FontFamily, 7)
                AddHandler btn.MouseDown, AddressOf Button_MouseDown
                AddHandler btn.Click, AddressOf Button_Click
                m_bar.Controls.Add(btn)
            Next
            m_bar.Visible = m_bar.Controls.Count > 0
        End Sub

        ' The screen's scaling sizes the editor, not its buttons, which keep the room for their glyphs.
        Protected Overrides ReadOnly Property ScaleChildren As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The suite draws a glyph for each predefined Kind, while this stub writes a short caption
        ''' on a plain button instead, and any Kind not listed here gets an empty caption.
        ''' </summary>
        Friend Shared Function ButtonText(b As EditorButton) As String
            If Not String.IsNullOrEmpty(b.Caption) Then Return b.Caption
            Select Case b.Kind
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Delete, ButtonPredefines.Clear, ButtonPredefines.Close : Return "X"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Redo, ButtonPredefines.Reload : Return "R"
                Case ButtonPredefines.Undo : Return "U"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Down, ButtonPredefines.SpinDown, ButtonPredefines.Combo, ButtonPredefines.DropDown : Return "v"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                Case Else : Return ""
            End Select
        End Function

        Private Sub Button_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then PerformButtonPressed(DirectCast(DirectCast(sender, Control).Tag, EditorButton))
        End Sub

        Private Sub Button_Click(sender As Object, e As EventArgs)
            PerformButtonClick(DirectCast(DirectCast(sender, Control).Tag, EditorButton))
        End Sub

        ' Presses a button as a mouse press does (ButtonPressed, then ButtonClick on release).
        Public Sub PerformClick(button As EditorButton)
            PerformButtonPressed(button)
            PerformButtonClick(button)
        End Sub

        Protected Overridable Sub PerformButtonPressed(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
        End Sub

        Protected Overridable Sub PerformButtonClick(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            For Each b As EditorButton In Properties.Buttons
                If b.Shortcut IsNot Nothing AndAlso b.Shortcut.Key <> Keys.None AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b)
                    e.Handled = True
                    Return
                End If
            Next
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If InnerTextBox IsNot Nothing Then
                InnerTextBox.ReadOnly = Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
                InnerTextBox.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            End If
        End Sub
    End Class
End Namespace
