' Shows a table of differences in a DevExpress grid and highlights every data row with a pink
' background, black text, red border and bold font. The bold font is built once, on the first
' styled row, shared by all rows, and disposed with the form.
Imports DevExpress.XtraEditors

Public Class FormRAGAgentPaymentDifference

    Private ReadOnly _snapShotDifference As DataTable
    Private _boldFont As Font
    Public Sub New(snapshotDifference As DataTable)
        InitializeComponent()

        ' Assign the parameter to the field
        _snapShotDifference = snapshotDifference

        gcAgentCommSumDiff.DataSource = _snapShotDifference
        ' RowStyle is raised for each row as the grid draws it, so the styling is reapplied on
        ' every repaint.
        AddHandler TryCast(gcAgentCommSumDiff.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowStyle, AddressOf GridView_RowStyle
        AddHandler Me.Disposed, Sub(s, a)
                                    If _boldFont IsNot Nothing Then _boldFont.Dispose()
                                End Sub
    End Sub

    Private Sub GridView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)

        ' Only data rows are styled
        If e.RowHandle >= 0 Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            e.Appearance.BackColor = Color.MistyRose
            e.Appearance.ForeColor = Color.Black
            e.Appearance.BorderColor = Color.Red
            ' The font comes from the first styled row's appearance and is cached, so later
            ' repaints don't allocate a new Font per row.
            If _boldFont Is Nothing Then _boldFont = New Font(e.Appearance.Font, FontStyle.Bold)
            e.Appearance.Font = _boldFont
            ' The grid ignores these appearance values unless the matching Use flags are set.
            e.Appearance.Options.UseBackColor = True
            e.Appearance.Options.UseForeColor = True
            e.Appearance.Options.UseBorderColor = True
            e.Appearance.Options.UseFont = True
        End If

    End Sub
End Class
