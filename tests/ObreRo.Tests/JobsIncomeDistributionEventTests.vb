' Drives the income distribution event screen end to end within one open tab. The New Event tab
' reads the units held for UTF001 on the entitlement date. The generate tab then lists event
' UID0004701, generates it, has a cancel refused, resets it and finally cancels it. Values are
' captured into locals inside the tab callback and asserted only after it returns, against the
' store's position and event tables and the screen's message list.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

' PORTFOLIO > Transaction > UTF > Income Distribution > Income Distribution Event, against
' the sample UTF holdings of UTF001 (stubs/AppServer/Data/JobsIncomeDistributionHoldings.xml).
Public Class JobsIncomeDistributionEventTests

    ' An event's total units are the units held on its entitlement date. Generate pays each holding
    ' of that day (FUND01's later purchase left out): reinvested at the new unit price, or paid out
    ' to the holder that takes cash; Reset takes the distributions back. Cancel leaves a generated event
    ' listed (it is to be reset first) and takes one reset out of the events.
    <Fact>
    Public Sub IncomeDistEventGeneratesEachHoldersDistributionResetTakesItBackAndCancelRemovesIt()
        SignIn()
        Dim uc As New ObreRo.UcUTFHomeIncomeDistEvent
        ' These are filled inside the callback passed to OpenTab, and the assertions below read
        ' them after the tab is done.
        Dim totalUnits As Decimal = 0, statusGenerated As String = Nothing, executed As String = Nothing
        Dim booked As String() = Nothing, statusReset As String = Nothing
        Dim listedAfterRefusal As List(Of String) = Nothing, listedAfterCancel As List(Of String) = Nothing
        ' Fund, code, units held, units reinvested, gross and net distribution of a booked distribution.
        Dim amount = Function(r As DataRow, c As String) CDec(r(c)).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        ' Each booked row becomes one line, such as "FUND01 DR 12000 240 360 273.6". The amounts
        ' are formatted with the invariant culture and trailing zeros are dropped, so 240.00 reads
        ' 240 and 273.60 reads 273.6.
        Dim described = Function(r As DataRow) String.Join(" ", r("qFundCode"), r("qTrnCode"), amount(r, "CummFV"), amount(r, "UnitFaceValue"), amount(r, "SCGrossProceed"), amount(r, "SCNetProceed"))
        OpenTab(uc, "Income Distribution Event", Sub()
                                                     Find(Of CheckEdit)(uc, "chkNewEvent").Checked = True
                                                     Find(Of ComboBoxEdit)(uc, "CmbCashEPF").EditValue = "CASH"
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbCompanyID").SetMyValue("FDR")
                                                     Find(Of DateEdit)(uc, "dtpEntitlementDate").EditValue = New Date(2027, 3, 15)
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(uc, "cmbStockCode").SetMyValue("UTF001")
                                                     ' This is read while the new-event fields are filled
                                                     ' in. 25,000 is the sum of the three holdings booked
                                                     ' below: 12,000 + 8,000 + 5,000.
                                                     totalUnits = Find(Of CalcEdit)(uc, "calcTotUnits").Value
                                                     Find(Of CheckEdit)(uc, "chkNewEvent").Checked = False

                                                     uc.xtcEvent.SelectedTabPage = uc.xtpGenEvent
                                                     Find(Of DateEdit)(uc, "dtpGenExDate").EditValue = New Date(2027, 3, 16)
                                                     Press(uc, "btnList")
                                                     Dim grid = Find(Of GridControl)(uc, "gcGenIncDist")
                                                     Dim gv = ViewOf(uc, "gcGenIncDist")
                                                     ' The index is found once and reused after every
                                                     ' press, so the grid must keep the event at the same
                                                     ' position until it is cancelled.
                                                     Dim eventRow As Integer = ListedIn(grid, "qEventID").IndexOf("UID0004701")
                                                     gv.SetRowCellValue(eventRow, gv.Columns("Select"), True)
                                                     Press(uc, "btnGenerate")
                                                     statusGenerated = ListedIn(grid, "Status")(eventRow)
                                                     executed = ListedIn(grid, "LastExecRecCount")(eventRow)
                                                     ' Sorting by qFundCode makes the booked rows come
                                                     ' out as FUND01, FUND02, FUND04, the order the
                                                     ' assertion expects. They are read here, before
                                                     ' Reset takes them back.
                                                     booked = AppServer.Store.Table("BoAAAPositionTrn").Select("qEventID = 'UID0004701'", "qFundCode").Select(described).ToArray()
                                                     ' The event is ticked again before every button, so
                                                     ' each action works on this event alone.
                                                     gv.SetRowCellValue(eventRow, gv.Columns("Select"), True)
                                                     ' While the status is Y, this cancel is refused: the
                                                     ' event stays listed and the refusal is written to
                                                     ' the message list.
                                                     Press(uc, "btnCancel")
                                                     listedAfterRefusal = ListedIn(grid, "qEventID")
                                                     gv.SetRowCellValue(eventRow, gv.Columns("Select"), True)
                                                     Press(uc, "btnResetStatus")
                                                     statusReset = ListedIn(grid, "Status")(eventRow)
                                                     gv.SetRowCellValue(eventRow, gv.Columns("Select"), True)
                                                     Press(uc, "btnCancel")
                                                     listedAfterCancel = ListedIn(grid, "qEventID")
                                                 End Sub)
        Assert.Equal(25000D, totalUnits)
        Dim cancelled As String = "Done! Please refer Message(s) Box for Details."
        ' There is one message per press, in order: generate, refused cancel, reset, cancel. Both
        ' cancels show the same text.
        Assert.Equal({"Process Done!", cancelled, "Reversal Done!", cancelled}, Messages.ToArray())
        Assert.Equal("Y", statusGenerated)
        ' The count of 3 matches the three holdings booked.
        Assert.Equal("3", executed)
        ' In each row the gross is 0.03 per unit held (360 on 12,000), and the net is 76% of the
        ' gross (273.6 of 360). FUND04 takes cash, so its reinvested units are 0.
        Assert.Equal({"FUND01 DR 12000 240 360 273.6", "FUND02 DR 8000 160 240 182.4", "FUND04 DI 5000 0 150 114"}, booked)
        ' This runs after Reset, so the distributions must be gone from the position table.
        Assert.Empty(AppServer.Store.Table("BoAAAPositionTrn").Select("qEventID = 'UID0004701'"))
        Assert.Equal("N", statusReset)
        Assert.Contains("UID0004701", listedAfterRefusal)
        Assert.Contains("UID0004701: generated, reset it before cancelling", uc.ListMessage.Items.Cast(Of Object).Select(Function(i) CStr(i)))
        Assert.DoesNotContain("UID0004701", listedAfterCancel)
        ' The final cancel removes the event row itself, not only its listing.
        Assert.Empty(AppServer.Store.Table("aaUTFIncomeDistEvent").Select("qEventID = 'UID0004701'"))
    End Sub

End Class
