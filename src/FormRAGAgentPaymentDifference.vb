Imports DevExpress.XtraEditors

Public Class FormRAGAgentPaymentDifference

    Private ReadOnly _snapShotDifference As DataTable
    Public Sub New(snapshotDifference As DataTable)
        InitializeComponent()

        ' Assign the parameter to the field
        _snapShotDifference = snapshotDifference

        ' The table needs CoBankAccNo and Currency columns, because the designer groups rows by
        ' both.
        gcAgentCommSumDiff.DataSource = _snapShotDifference
        ' MainView is a BandedGridView, which derives from GridView; any other view type makes
        ' TryCast return Nothing and AddHandler fail.
        AddHandler TryCast(gcAgentCommSumDiff.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowStyle, AddressOf GridView_RowStyle
    End Sub

    Private Sub GridView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)

        ' Only data rows are styled
        If e.RowHandle >= 0 Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Every data row gets the same highlight.
            e.Appearance.BackColor = Color.MistyRose
            e.Appearance.ForeColor = Color.Black
            e.Appearance.BorderColor = Color.Red
            e.Appearance.Font = New Font(e.Appearance.Font, FontStyle.Bold)
            e.Appearance.Options.UseBackColor = True
            e.Appearance.Options.UseForeColor = True
            e.Appearance.Options.UseBorderColor = True
            e.Appearance.Options.UseFont = True
        End If

    End Sub
End Class
