''' <summary>
''' Shows a modal grid of per-issuer-group limit rows with a Boolean Breach flag. The constructor
''' sets localized captions, marks each row of the caller's table in place, binds it, and blocks in
''' ShowDialog until closed; Print previews the bound grid.
''' </summary>
Public Class CashGlobalLimit

    Private Sub ApplyUIText()
        GvIssuerGroup.Caption = MYLanguage.Col_IssuerGroup
        GvTotalDeposit.Caption = MYLanguage.Col_TotalDeposit
        GvGlobalLimit.Caption = MYLanguage.Col_GlobalLimit
        btnPrint.Text = MYLanguage.Btn_Print
        Me.Text = MYLanguage.Hdr_CashGlobalLimit

        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_PrintGlobalLimit)
    End Sub

    Public Sub New(ByVal LimitDT As DataTable, Limit As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        If Not LimitDT.Columns.Contains("Breach") Then
            LimitDT.Columns.Add(New DataColumn("Breach", GetType(Boolean)))
        End If

        For index As Integer = 0 To LimitDT.Rows.Count - 1
            LimitDT(index)("Breach") = False
            ' GlobalLimit is scaled by 100 before comparing, e.g. 0.25 gives 25, which breaches a
            ' Limit of 20; equality does not breach.
            If LimitDT(index)("GlobalLimit") * 100 > Limit Then
                LimitDT(index)("Breach") = True
            End If
        Next

        GridControl1.DataSource = LimitDT
        GridView1.BestFitColumns()
        ' Showing from the constructor means New returns only after the dialog closes.
        Me.ShowDialog()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GridControl1.ShowPrintPreview()
    End Sub
End Class
