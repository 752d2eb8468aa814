Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

''' <summary>The cash withdrawal process, through its screens.</summary>
Public Class JobsWithdrawalProcessTests

    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    ' PORTFOLIO > Cash > Withdrawal Process, Withdrawal Process tab: batch WDB0001 is listed waiting final
    ' upload, with its funds' names (their FundDesc), on the dates its fees were generated; the Final Process
    ' Form of a batch (a copy of WDB0001's rows, so the sample batch stays as it is) lists its withdrawals, and
    ' Upload completes them with the payment figures worked out.
    <Fact>
    Public Sub WithdrawalBatchIsListedAndProcessed()
        SignIn()
        Dim store As DataTable = AppServer.Store.Table("TmpCYDATRAWithdrawalProcess")
        Dim batch As String = UniqueCode("WDB")
        Dim nextID As Long = store.Rows.Cast(Of DataRow).Max(Function(r) CLng(Val(Convert.ToString(r("qTempTrnID"))))) + 1
        For Each sample As DataRow In store.Select("qBatchID = 'WDB0001'")
            Dim copy As DataRow = store.NewRow()
            copy.ItemArray = sample.ItemArray
            copy("qBatchID") = batch
            copy("qTempTrnID") = (nextID).ToString()
            nextID += 1
            store.Rows.Add(copy)
        Next
        store.AcceptChanges()
        Dim UC As New UCRPIPAMWithdrawalProcess
        Dim listed As String() = Nothing, inForm As List(Of String) = Nothing
        OpenTab(UC, "Withdrawal Process",
                Sub()
                    Find(Of DevExpress.XtraTab.XtraTabControl)(UC, "XtraTabControl1").SelectedTabPage = Find(Of DevExpress.XtraTab.XtraTabPage)(UC, "XtraTabPage2")
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbEnquiryBatch").SetMyValue("WDB0001")
                    Dim view As Views.Grid.GridView = ViewOf(UC, "gcCapital")
                    listed = Enumerable.Range(0, view.RowCount).Select(Function(i) CStr(view.GetRowCellValue(i, "qFundCode") & " " & view.GetRowCellValue(i, "FundName") & " " & view.GetRowCellValue(i, "Status") & " " & CDate(view.GetRowCellValue(i, "ProcessDate")).ToString("yyyy-MM-dd"))).ToArray()

                    WhenShown(Of FormCYDATRAWithdrawalProcess)(Sub(f)
                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbSettCurr").SetMyValue("MYR")
                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbPayCurr").SetMyValue("MYR")
                                                                   Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbCounterParty").SetMyValue("CUST01")
                                                                   inForm = ListedIn(Find(Of GridControl)(f, "gcCapital"), "qFundCode")
                                                                   Answers.Enqueue(DialogResult.OK)
                                                                   Press(f, "btnUploadWithdrawal")
                                                               End Sub)
                    Find(Of FendarenControls.FendarenLookUpEdit)(UC, "cmbEnquiryBatch").SetMyValue(batch)
                    Press(UC, "btnUploadFinalResult")
                End Sub)
        Assert.Equal({"FUND01 Growth Equity Fund Waiting Final Upload 2026-12-07", "FUND02 Fixed Income Fund Waiting Final Upload 2026-12-08"}, listed)
        Assert.Equal({"FUND01", "FUND02"}, inForm)
        Assert.Contains("Done!", Messages)
        Dim processed As DataRow() = store.Select("qBatchID = '" & batch & "'", "qFundCode")
        Assert.Equal({"T", "T"}, processed.Select(Function(r) Convert.ToString(r("Status"))).ToArray())
        ' FUND02's partial withdrawal of 224,000 in MYR, paid in MYR with no charges
        Assert.Equal({224000D, 224000D}, {CDec(processed(1)("NetProceed")), CDec(processed(1)("NetAmountMYR"))})
        Assert.Equal({"A", "A"}, store.Select("qBatchID = 'WDB0001'").Select(Function(r) Convert.ToString(r("Status"))).ToArray())
    End Sub

    ' PORTFOLIO > Cash > Withdrawal Process, Batch Upload: a FULL row with amount 0 is imported, and the next
    ' row, its amount (column D) left blank, is reported as an empty value at its row.
    <Fact>
    Public Sub WithdrawalBatchUploadReportsABlankAmount()
        SignIn()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "wg-withdrawal-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xlsx")
        Using book As New ClosedXML.Excel.XLWorkbook()
            Dim sheet = book.AddWorksheet("WITHDRAWAL")
            Dim header As String() = {"FundCode", "RequestDate", "SettleCurrency", "Amount", "Type", "PaymentCurrency", "Remark", "InactiveFundAfterFullWithdrawal"}
            For c As Integer = 0 To header.Length - 1
                sheet.Cell(1, c + 1).Value = header(c)
            Next
            For r As Integer = 2 To 3
                sheet.Cell(r, 1).Value = "FUND01"
                sheet.Cell(r, 2).Value = New Date(2026, 12, 7)
                sheet.Cell(r, 3).Value = "MYR"
                sheet.Cell(r, 5).Value = "FULL"
                sheet.Cell(r, 6).Value = "MYR"
            Next
            sheet.Cell(2, 4).Value = 0
            book.SaveAs(path)
        End Using
        Dim UC As New UCRPIPAMWithdrawalProcess
        Dim imported As List(Of String) = Nothing, shown As String() = Nothing
        OpenTab(UC, "Withdrawal Process",
                Sub()
                    ChooseFile(path)
                    Press(UC, "btnBatchUpload")
                    shown = Messages.ToArray()
                    imported = ListedIn(Find(Of GridControl)(UC, "gcCapital"), "qFundCode")
                End Sub)
        IO.File.Delete(path)
        Assert.Contains("Column A-H: Empty value found at Row 3. " & vbNewLine & "Please check again.", shown)
        Assert.Equal({"FUND01"}, imported)
    End Sub

End Class
