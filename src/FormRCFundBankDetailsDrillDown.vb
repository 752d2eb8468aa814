Public Class FormRCFundBankDetailsDrillDown
    Private Sub ApplyUIText()
        GvFund.Caption = MainMdl.MYLanguage.Col_Fund
        GvInOutCategory.Caption = MainMdl.MYLanguage.Col_InOutCategory
        GvTotal.Caption = MainMdl.MYLanguage.Col_Total
        Me.Text = MainMdl.MYLanguage.Hdr_CashFlowInfo
    End Sub
    Sub New(ByRef DTCashFlow As FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_GenCashProjectionSummaryTodaySettFlagDataTable)
        InitializeComponent()
        ' Captions are set only after InitializeComponent, because the grid columns don't exist
        ' before it runs.
        ApplyUIText()

        GridControl1.DataSource = DTCashFlow
        ' Column widths are fitted after binding, so they size to the loaded rows.
        GridView1.BestFitColumns()

        ' The constructor shows the form modally, so `New` returns only after the user closes it.
        MyBase.ShowDialog()
    End Sub
End Class
