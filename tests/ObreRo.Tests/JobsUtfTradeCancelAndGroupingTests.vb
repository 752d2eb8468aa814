' The UTF trade listing's Cancel and UTF Order Grouping's Email to Fund House, against
' the sample UTF orders of stubs/AppServer/Data/JobsUtfOrdersAtFundHouse.xml.
Public Class JobsUtfTradeCancelAndGroupingTests

    ' The UTF trade listing (as the cancel listing opens it): the order ticked is cancelled, and the
    ' approved orders UTF Matching lists at FHL01 leave it out.
    <Fact>
    Public Sub UtfTradesCancelledLeaveTheApprovedListing()
        SignIn()
        Dim listedBefore As List(Of String) = ListingOfApproved()
        Dim cancelling As New ObreRo.FormUTFFoTrnListing("C", "%%", "%%", "%%")
        OpenDialog(cancelling, Sub()
                                   Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(cancelling, "gcUTFFO")
                                   Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                   ' ticking one row of the order ticks the order's other rows
                                   view.FocusedRowHandle = view.GetRowHandle(ListedIn(grid, "qUTFTrnID").IndexOf("UTF52BC1"))
                                   view.SelectRow(view.FocusedRowHandle)
                                   Press(cancelling, "btnCancel")
                               End Sub)
        Assert.Equal({"Trade Cancelled"}, Messages.ToArray())
        Assert.Contains("UTFORD52B01", listedBefore)
        Assert.DoesNotContain("UTFORD52B01", ListingOfApproved())
        Assert.All(AppServer.Store.Table("FoUTFPositionTrn").Select("qUTFOrderID = 'UTFORD52B01'"), Sub(r) Assert.Equal("C", CStr(r("Uploaded"))))
    End Sub

    ''' <summary>The approved orders at FHL01 that UTF Matching's listing shows.</summary>
    Private Shared Function ListingOfApproved() As List(Of String)
        Dim approved As New ObreRo.FormUTFFoTrnListing("A", "FHL01", "%%", "%%")
        Dim listed As List(Of String) = Nothing
        OpenDialog(approved, Sub() listed = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(approved, "gcUTFFO"), "qUTFOrderID"))
        Return listed
    End Function

    ' UTF > UTF Order Grouping > Email to Fund House (the form its button opens; the screen keeps the
    ' button hidden): fund group GRP02 lists FUND03's grouped orders (not its pending order) under the
    ' mail setting UTFEMAIL, and Confirm
    ' (Excel) mails their slip: an .eml in the server's Outbox.
    <Fact>
    Public Sub EmailToFundHouseMailsTheGroupsGroupedOrders()
        SignIn()
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath(), "AppServerFiles", "Outbox")
        IO.Directory.CreateDirectory(outbox)
        Dim before As String() = IO.Directory.GetFiles(outbox, "*.eml")
        Dim f As New ObreRo.FormEmailToFundHouse
        Dim listed As List(Of String) = Nothing, sendTo As String = Nothing
        OpenDialog(f, Sub()
                          f.cmbFundGrpCode.SetMyValue("GRP02")
                          listed = ListedIn(f.GridControl1, "qStockCode").Zip(ListedIn(f.GridControl1, "qTrnCode"), Function(s, t) s & " " & t).ToList()
                          sendTo = f.txtSendTo.Text
                          f.txtSubject.Text = "Orders GRP02"
                          f.txtSendTo.Text = "dealing@fundhouse.example"
                          f.txtLine1.Text = "Please find our orders below."
                          Answers.Enqueue(DialogResult.Yes)
                          f.btnConfirm.PerformClick()
                      End Sub)
        ' (other tests may group more of the group's orders)
        ' the mail's setting UTFEMAIL fills the recipient
        Assert.Equal("operations@fendaren.example", sendTo)
        Assert.Contains("UTF001 UP", listed)
        Assert.Contains("UTF001 US", listed)
        Assert.Contains("Sent!", Messages)
        ' the send that succeeded is not followed by a "no data" error
        Assert.DoesNotContain("No data to send.", Messages)
        Dim mail As String = IO.File.ReadAllText(Assert.Single(IO.Directory.GetFiles(outbox, "*.eml").Except(before)))
        Assert.Contains("To: dealing@fundhouse.example", mail)
        Assert.Contains("UTFORD52B02 | FUND03 | FHL01 | UTF001 | UP | 0 | 20,000", mail)
        Assert.Contains("UTFORD52B03 | FUND03 | FHL01 | UTF001 | US | 4,000 | 0", mail)
        Assert.DoesNotContain("7,500", mail)
        Assert.Contains("OrderSlip_GRP02.xlsx", mail)
    End Sub

End Class
