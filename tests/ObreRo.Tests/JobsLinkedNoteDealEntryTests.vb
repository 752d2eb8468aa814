Imports ObreRo

''' <summary>Linked note dealing, which stopped on good input, through its screens.</summary>
Public Class JobsLinkedNoteDealEntryTests

    ' PRIVATE BANKING > Linked Note Deal Entry, List: the order LNKORD01 picked loads with the stock
    ' code of its counterparty's short code (CUST01: C01), and Save deals it under that code and mails
    ' its representative (AYUSOF) through the application server's mail service (the company setting
    ' EmailService): an .eml in the server's Outbox, and no mail error.
    <Fact>
    Public Sub LinkedNoteOrderPickedFromTheListIsDealt()
        SignIn()
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath(), "AppServerFiles", "Outbox")
        IO.Directory.CreateDirectory(outbox)
        Dim before As String() = IO.Directory.GetFiles(outbox, "*.eml")
        Dim uc As New UCRDLNKDealEntry
        Dim stockCode As String = Nothing
        OpenTab(uc, "Linked Note Deal Entry", Sub()
                                                  WhenShown(Of FormLNKFoTrnListing)(Sub(f)
                                                                                        Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtpTradeDate").DateTime = New Date(2026, 1, 2)
                                                                                        Find(Of DevExpress.XtraEditors.LookUpEdit)(f, "cmbFundCode").EditValue = "%%"
                                                                                        Dim view = ViewOf(f, "gcDCIFoTrnList")
                                                                                        view.FocusedRowHandle = ShownIn(view, "qLnkOrderID").IndexOf("LNKORD01")
                                                                                        Press(f, "btnEdit")
                                                                                    End Sub)
                                                  Press(uc, "btnList")
                                                  stockCode = Find(Of Control)(uc, "txtStockCode").Text
                                                  Press(uc, "btnSave")
                                              End Sub)
        Assert.Equal("DLN*MYR*C01", stockCode)
        Assert.Equal({FendarenMultilingual.Class_EN_US.Str_RecordSaved}, Messages.ToArray())
        Dim mails = Function() IO.Directory.GetFiles(outbox, "*.eml").Except(before).Select(AddressOf IO.File.ReadAllText).Where(Function(m) m.Contains("Subject: Aminah Yusof - DCI - Done")).ToList()
        ReportScreensTests.WaitUntil(Function() mails().Any())
        Assert.Contains("To: aminah@example.com", Assert.Single(mails()))
        Dim dealt As DataRow = Assert.Single(AppServer.Store.Table("FoLnkPositionTrn").Select("qLnkOrderID = 'LNKORD01'"))
        Assert.Equal("DLN*MYR*C01", CStr(dealt("qStockCode")))
        Assert.Equal("F", CStr(dealt("Uploaded")))
    End Sub

End Class
