' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.LookUpEdit (a look-up on a ComboBox; with two or more visible Properties.Columns its list draws each row's columns side by side).
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            MyBase.New()
            If InnerCombo IsNot Nothing Then AddHandler InnerCombo.DrawItem, AddressOf Combo_DrawItem
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Private Function VisibleColumns() As List(Of LookUpColumnInfo)
            Return (From c In Properties.Columns Where c.Visible AndAlso Not String.IsNullOrEmpty(c.FieldName)).ToList()
        End Function

        Protected Overrides Sub OnBeforePopup()
            MyBase.OnBeforePopup()
            ApplyColumns()
        End Sub

        Protected Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            ApplyColumns()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyColumns()
        End Sub

        ' Lists with two or more visible columns draw them, in a list wide enough for them.
        Private Sub ApplyColumns()
            If Properties Is Nothing Then Return
            Dim cols As List(Of LookUpColumnInfo) = VisibleColumns()
            Dim cb As ComboBox = InnerCombo
            If cb Is Nothing Then Return
            ' Fewer than two visible columns leave the list as plain display texts, and two or
            ' more are drawn with no header row, unlike the suite's look-up, whose popup is a grid
            ' that shows column captions by default.
            If cols.Count >= 2 Then
                cb.DrawMode = DrawMode.OwnerDrawFixed
                cb.DropDownWidth = Math.Max(Math.Max(Width, Properties.PopupWidth), cols.Sum(Function(c) Math.Max(c.Width, 20)) * 3)
            Else
                cb.DrawMode = DrawMode.Normal
            End If
        End Sub

        ' Draws one list row as its visible columns, each in a share of the list's width.
        Private Sub Combo_DrawItem(sender As Object, e As DrawItemEventArgs)
            If e.Index < 0 Then Return
            e.DrawBackground()
            Dim cols As List(Of LookUpColumnInfo) = VisibleColumns()
            Dim row As Object = GetListRow(e.Index)
            Dim total As Integer = Math.Max(1, cols.Sum(Function(c) Math.Max(c.Width, 20)))
            Dim x As Integer = e.Bounds.X
            Dim color As Color = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, SystemColors.HighlightText, SystemColors.WindowText)
            For Each c As LookUpColumnInfo In cols
                Dim w As Integer = CInt(e.Bounds.Width * Math.Max(c.Width, 20) / total)
                Dim v As Object = RepositoryItemLookUpEditBase.GetFieldValue(row, c.FieldName)
                Dim s As String = ""
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then
                    s = v.ToString()
                    If c.FormatType <> DevExpress.Utils.FormatType.None AndAlso Not String.IsNullOrEmpty(c.FormatString) AndAlso TypeOf v Is IFormattable Then
                        Try
                            s = DirectCast(v, IFormattable).ToString(c.FormatString, Nothing)
                        Catch ex As FormatException
                        End Try
                    End If
                End If
                TextRenderer.DrawText(e.Graphics, s, e.Font, New Rectangle(x + 2, e.Bounds.Y, w - 4, e.Bounds.Height), color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
                x += w
            Next
            e.DrawFocusRectangle()
        End Sub
    End Class
End Namespace
