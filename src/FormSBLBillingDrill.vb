' Shows a modal grid of billing drill-down rows for one stock, counterparty and month-end date,
' with print preview and Excel export. The constructor fetches the rows from the transaction
' service, appends one summary row, binds the grid and then calls ShowDialog itself, so creating
' the form blocks until the user closes it. If the service returns no rows, a message is shown and
' the form is never displayed.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Transaction

Public Class FormSBLBillingDrill

    ''' <summary>
    ''' Sets captions, button texts and tooltips from the current language resource. It must run
    ''' after InitializeComponent, because the controls exist only from then on.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.InterestDate.Caption = MainMdl.MYLanguage.Col_InterestDate
        Me.qMasterID.Caption = MainMdl.MYLanguage.Col_MasterID
        Me.qFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        Me.DailyInterest.Caption = MainMdl.MYLanguage.Col_Interest
        Me.qStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        Me.btnPrint.Text = MainMdl.MYLanguage.Btn_Print
        Me.btnExport.Text = MainMdl.MYLanguage.Btn_ExportToExcel
        Me.Text = MainMdl.MYLanguage.Hdr_AccMovementDetails

        Me.btnExport.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Export, MainMdl.MYLanguage.Stc_ExportToExcel)
        Me.btnPrint.SuperTip = ObreRo.ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Print, MainMdl.MYLanguage.Stc_Print)
    End Sub

    Public Sub New(ByVal StockCode As String, ByVal CPCode As String, ByVal MonthEndDate As Date, ByVal iMode As Integer, ByVal v_dTotal As Double, ByVal v_dAgentComm As Double)


        'This Call Is Required By The Windows Form Designer.
        InitializeComponent()

        'Add Any Initialization After The InitializeComponent() Call.
        ApplyUIText()

        Dim tblBilling As New dsProLenBo.pSBLBillingDrillDownDataTable

        tblBilling = FendarenServices.TransactionService.GetSBLBillingDrillDown(MonthEndDate, CPCode, StockCode, iMode)
        ' Leaving here skips ShowDialog, so the caller gets back a form that was never shown.
        If tblBilling.Rows.Count = 0 Then
            MessageBox.Show(MainMdl.MYLanguage.Str_RecordNotFound, MainMdl.MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", CPCode, "")

        ' The summary row reuses the detail columns. qMasterID holds the agent-fees label,
        ' qFundCode the agent commission and DailyInterest the total. qStockCode holds the
        ' billed-GST label when iMode is 0 and the total label for any other value.
        Dim myDataRow As DataRow = tblBilling.NewRow()
        myDataRow("InterestDate") = MonthEndDate
        myDataRow("qMasterID") = MainMdl.MYLanguage.Str_AgentFees
        myDataRow("qFundCode") = v_dAgentComm
        myDataRow("qStockCode") = IIf(iMode = 0, MainMdl.MYLanguage.Str_BilledAmountGST, MainMdl.MYLanguage.Str_TotalAmount)
        myDataRow("DailyInterest") = v_dTotal
        tblBilling.Rows.Add(myDataRow)

        gcSBLBillingDrill.DataSource = tblBilling
        GridView1.BestFitColumns()
        Me.ShowIcon = True
        Me.CenterToScreen()
        btnPrint.Focus()
        ' New does not return until the dialog closes.
        Me.ShowDialog()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Each click builds a new printing system and previews the grid in landscape with one-unit
        ' side margins.
        Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
        link.Component = gcSBLBillingDrill
        link.Landscape = True
        link.Margins.Left = 1
        link.Margins.Right = 1
        link.ShowPreview()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If SaveFile.ShowDialog() = DialogResult.OK Then
            ' These settings are applied after the dialog has returned, so they take effect from
            ' the next time it is shown.
            SaveFile.OverwritePrompt = True
            SaveFile.AddExtension = True
            gcSBLBillingDrill.ExportToXls(SaveFile.FileName)
        End If
    End Sub
End Class
