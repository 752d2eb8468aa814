' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.RadioGroup (radio buttons made from Properties.Items; EditValue is the Value of the one picked).
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class RadioGroup
        Inherits BaseEdit

        Private m_lastIndex As Integer = -1
        ' The item picked; several items may share one value (Nothing, say).
        Private m_index As Integer = -2
        Private m_keepIndex As Boolean
        Private m_building As Boolean

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        Protected Overrides Function CreateInnerControl() As Control
            Return New TableLayoutPanel() With {.Margin = Padding.Empty}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        ' The text of a radio group is the value of the item picked, as its callers compare it ("L", "REPO").
        Public Overrides Property Text As String
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue), "", EditValue.ToString())
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Private ReadOnly Property Panel As TableLayoutPanel
            Get
                Return TryCast(m_inner, TableLayoutPanel)
            End Get
        End Property

        ' Properties.Columns, or when 0 as many columns as the editor's height needs: the items go one
        ' under another while they fit (a line of the font's height and 12 px each).
        Private Function LayoutColumns() As Integer
            If Properties.Columns > 0 Then Return Properties.Columns
            Dim rows As Integer = Math.Max(1, Height \ (Font.Height + 12))
            Return Math.Max(1, CInt(Math.Ceiling(Properties.Items.Count / rows)))
        End Function

        ' A new size (the designer's, or the screen's scaling) lays the items out again where their columns change.
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If Panel IsNot Nothing AndAlso Panel.Controls.Count > 0 AndAlso Panel.ColumnCount <> LayoutColumns() Then PropertiesChanged()
        End Sub

        ' Lays out one radio button per item, in LayoutColumns columns.
        Private Sub BuildButtons()
            Dim p As TableLayoutPanel = Panel
            If p Is Nothing Then Return
            m_updating += 1
            Try
                p.SuspendLayout()
                p.Controls.Clear()
                p.ColumnStyles.Clear()
                p.RowStyles.Clear()
                Dim n As Integer = Properties.Items.Count
                Dim cols As Integer = LayoutColumns()
                Dim rows As Integer = Math.Max(1, CInt(Math.Ceiling(n / cols)))
                p.ColumnCount = cols
                p.RowCount = rows
                For c As Integer = 0 To cols - 1
                    p.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / cols))
                Next
                For r As Integer = 0 To rows - 1
                    p.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / rows))
                Next
                For i As Integer = 0 To n - 1
                    Dim it As RadioGroupItem = Properties.Items(i)
                    Dim rb As New RadioButton() With {.Text = it.Description, .Tag = i, .Enabled = it.Enabled, .AutoCheck = Not Properties.ReadOnly, .Dock = DockStyle.Fill, .Margin = Padding.Empty}
                    AddHandler rb.CheckedChanged, AddressOf Radio_CheckedChanged
                    AddHandler rb.Click, Sub(s, e) OnClick(e)
                    p.Controls.Add(rb, i Mod cols, i \ cols)
                Next
                p.ResumeLayout()
            Finally
                m_updating -= 1
            End Try
            UpdateDisplay()
        End Sub

        ' New items or settings lay the buttons out again; the index that EditValue then names is
        ' taken as it stands (SelectedIndexChanged follows a change of the value, not of the items).
        Protected Friend Overrides Sub PropertiesChanged()
            m_building = True
            Try
                BuildButtons()
            Finally
                m_building = False
            End Try
            m_lastIndex = SelectedIndex
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim p As TableLayoutPanel = Panel
            If p Is Nothing Then Return
            If Not m_keepIndex Then m_index = -2
            Dim idx As Integer = SelectedIndex
            m_index = idx
            m_updating += 1
            Try
                For Each rb As RadioButton In p.Controls.OfType(Of RadioButton)()
                    rb.Checked = (CInt(rb.Tag) = idx)
                Next
            Finally
                m_updating -= 1
            End Try
            CheckIndexChanged()
        End Sub

        Private Sub CheckIndexChanged()
            Dim i As Integer = SelectedIndex
            If i = m_lastIndex OrElse m_building Then Return
            m_lastIndex = i
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Radio_CheckedChanged(sender As Object, e As EventArgs)
            Dim rb As RadioButton = DirectCast(sender, RadioButton)
            If m_updating > 0 OrElse Not rb.Checked Then Return
            m_index = CInt(rb.Tag)
            SetEditValueCore(Properties.Items(m_index).Value, True)
            CheckIndexChanged()
        End Sub

        Public Property SelectedIndex As Integer
            Get
                If m_index = -1 AndAlso m_editValue Is Nothing Then Return -1
                If m_index >= 0 AndAlso m_index < Properties.Items.Count AndAlso Object.Equals(Properties.Items(m_index).Value, m_editValue) Then Return m_index
                Return Properties.Items.GetItemIndexByValue(m_editValue)
            End Get
            Set(value As Integer)
                m_index = If(value >= 0 AndAlso value < Properties.Items.Count, value, -1)
                m_keepIndex = True
                Try
                    EditValue = If(m_index >= 0, Properties.Items(m_index).Value, Nothing)
                    UpdateDisplay()
                Finally
                    m_keepIndex = False
                End Try
            End Set
        End Property
    End Class
End Namespace
