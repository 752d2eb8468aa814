''' <summary>
''' Shows the cash flow rows passed in (qFundCode, UnitFaceValue, Details) as a modal dialog, like
''' FormRCFundBankDetailsDrillDown does for the cash projection.
''' </summary>
Public Class FormRCFundBankDetailsDrillDownNorrotor
    Sub New(ByVal DTCashFlow As DataTable)
        InitializeComponent()
        Me.Text = MainMdl.MYLanguage.Hdr_CashFlowInfo

        Grid_Data.DataSource = DTCashFlow
        GridView1.BestFitColumns()

        ' The constructor does not return until the user closes this modal dialog.
        MyBase.ShowDialog()
    End Sub
End Class
