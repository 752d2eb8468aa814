Imports DevExpress.XtraGrid
Imports ObreRo

' The processing service's screen, created as its ribbon handler creates it: GST Service Payment
' lists the payments of a status from the server and saves them through SaveGSTPmt (upload, and the
' credit/debit note raised on an uploaded payment), which its listing then shows.
Public Class ProcessingServiceScreensTests

    Private Shared Function Listed(ByVal grid As GridControl, ByVal column As String) As List(Of String)
        Dim dt As DataTable = TryCast(grid.DataSource, DataTable)
        If dt Is Nothing Then Return New List(Of String)
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToList()
    End Function

    ' Lists the payments of December 2026 of the status (0 pending, 1 uploaded, 2 cancelled).
    Private Shared Sub Search(ByVal uc As UcRPGSTServicePayment, ByVal status As Integer)
        uc.RgrpSubStatus.SelectedIndex = status
        uc.dtSubDate.DateTime = New Date(2026, 12, 1)
        uc.dtSubEndDate.DateTime = New Date(2026, 12, 31)
        uc.btnSubSearch.PerformClick()
    End Sub

    Private Shared Sub SelectRow(ByVal uc As UcRPGSTServicePayment, ByVal invNo As String)
        CType(uc.GCGstPmtTrn.DataSource, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r("qInvNo")) = invNo)("Selection") = True
    End Sub

    Private Shared Function Stored(ByVal invNo As String) As DataRow
        Return AppServer.Store.Table("BoAAAGSTPaymentTrn").Rows.Cast(Of DataRow).Single(Function(r) Convert.ToString(r("qInvNo")) = invNo)
    End Function

    ' PORTFOLIO > GST Service Payment: the pending payments are listed; Upload with none ticked is
    ' refused, a ticked one is uploaded, leaves the pending list and shows among the uploaded ones.
    <Fact>
    Public Sub PendingPaymentIsUploadedAndListedAsUploaded()
        SignIn()
        Dim uc As New UcRPGSTServicePayment
        Dim pending As List(Of String) = Nothing
        Dim pendingAfter As List(Of String) = Nothing
        Dim uploaded As List(Of String) = Nothing
        Dim uploadedDesc As String = Nothing
        OpenTab(uc, "GST Service Payment", Sub()
                                               Search(uc, 0)
                                               pending = Listed(uc.GCGstPmtTrn, "qInvNo")
                                               uc.btnUpload.PerformClick()
                                               SelectRow(uc, "GSTH1401")
                                               uc.btnUpload.PerformClick()
                                               pendingAfter = Listed(uc.GCGstPmtTrn, "qInvNo")
                                               Search(uc, 1)
                                               uploaded = Listed(uc.GCGstPmtTrn, "qInvNo")
                                               uploadedDesc = Listed(uc.GCGstPmtTrn, "UploadDesc")(uploaded.IndexOf("GSTH1401"))
                                           End Sub)
        Assert.Contains("GSTH1401", pending)
        Assert.Contains("GSTH1402", pending)
        Assert.DoesNotContain("GSTH1403", pending)
        Assert.DoesNotContain("GSTH1404", pending)
        Assert.Equal(MainMdl.MYLanguage.Str_SelectRecordtoProceed, Assert.Single(Messages))
        Assert.DoesNotContain("GSTH1401", pendingAfter)
        Assert.Contains("GSTH1402", pendingAfter)
        Assert.Contains("GSTH1401", uploaded)
        Assert.Contains("GSTH1403", uploaded)
        Assert.Equal("Uploaded", uploadedDesc)
        Assert.Equal("1", Convert.ToString(Stored("GSTH1401")("UploadFlag")))
        Assert.Equal("FUND01", Convert.ToString(Stored("GSTH1401")("qFundCode")))
    End Sub

    ' GST Service Payment > Create Credit/Debit Note: on an uploaded payment the note form takes a
    ' note number (refused blank), saves the note through SaveGSTPmt as pending, and the pending list
    ' shows it against the payment's invoice.
    <Fact>
    Public Sub CreditNoteOnUploadedPaymentIsSavedAndListedAsPending()
        SignIn()
        Dim noteNo As String = "CN" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRPGSTServicePayment
        Dim stillOpenWhenBlank As Boolean = False
        Dim pending As DataTable = Nothing
        OpenTab(uc, "GST Service Payment", Sub()
                                               Search(uc, 1)
                                               SelectRow(uc, "GSTH1403")
                                               WhenShown(Of FormGSTNewEntryCrDr)(Sub(f)
                                                                                     f.BtnSave.PerformClick()
                                                                                     stillOpenWhenBlank = f.Visible
                                                                                     f.TxtInvNo.Text = noteNo
                                                                                     f.TxtServAmt.Text = "100"
                                                                                     f.TxtGSTAmt.Text = "6.005"
                                                                                     f.TxtRemarks.Text = "Refund for fee overcharged"
                                                                                     f.BtnSave.PerformClick()
                                                                                 End Sub)
                                               uc.btnCrDRNote.PerformClick()
                                               Search(uc, 0)
                                               pending = CType(uc.GCGstPmtTrn.DataSource, DataTable).Copy()
                                           End Sub)
        Assert.True(stillOpenWhenBlank)
        Assert.Contains("Please enter the note number of an uploaded payment.", Messages)
        Assert.Contains(MainMdl.MYLanguage.Str_RecordsSaved, Messages)
        Dim note As DataRow = pending.Rows.Cast(Of DataRow)().Single(Function(r) Convert.ToString(r("qInvNo")) = noteNo)
        Assert.Equal("GSTH1403", Convert.ToString(note("OriginalInv")))
        Assert.Equal("CN", Convert.ToString(note("qRecType")))
        Assert.Equal("FUND01", Convert.ToString(note("qFundCode")))
        Assert.Equal("Pending", Convert.ToString(note("UploadDesc")))
        Assert.Equal(6.01D, CDec(note("GSTAmt")))
    End Sub

End Class
