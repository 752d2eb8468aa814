' Each test opens a screen or dialog, picks values through the look-ups' own list buttons with
' PickFromList, records what each list held with Listed, then saves and checks the rows that reach
' the server's store. Rows a test needs are added straight into AppServer.Store under a random
' suffix, so the test's codes differ from run to run. Shared rows and settings the test changes
' are put back in Finally blocks. An answer queued in Answers before a press stands for the user's
' reply to the box that press raises, and Messages collects what the screens report.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' Jobs whose look-ups list the server's code tables F to Z (ModClientUtility.QuickCMBLoad, the
' _QuickCMB definitions): the value is picked from the list the user sees, each screen created as
' its ribbon handler creates it.
Public Class LookUpCodesBTests

    ''' <summary>The codes a look-up lists (its list loaded by the user's last press).</summary>
    Private Shared Function Listed(ByVal root As Control, ByVal name As String) As List(Of String)
        ' The list must already be loaded: a look-up whose DataSource is not a DataTable fails
        ' here, so call this only after the press that fills it.
        Dim combo = Find(Of LookUpEdit)(root, name)
        ' Reads the ValueMember column, so it returns the codes rather than the text shown;
        ' Convert.ToString turns a DBNull code into an empty string.
        Return CType(combo.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) Convert.ToString(r(combo.Properties.ValueMember))).ToList()
    End Function

    ' PORTFOLIO > Setting > Issuer: a new issuer is saved with its group (ISSUERGRPSDF) and its rating
    ' agency (BNDRATINGAGENCYSDF) picked from their lists, and the rank the agency gives.
    <Fact>
    Public Sub IssuerIsSavedWithTheGroupAndRatingAgencyPickedFromTheirLists()
        SignIn()
        ' Six upper-case hex characters from a new GUID, giving codes such as "ISB" plus six
        ' characters, so the Single lookup of the saved issuer matches only this run's row.
        Dim suffix As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        Dim issuer As String = "ISB" & suffix, agency As String = "AGB" & suffix
        ' The test's own rating agency and its rank.
        Dim agencies As DataTable = AppServer.Store.Table("aaBndRatingAgencySdf")
        ' The agency goes into the store's agency table so the rating look-up can list it, and the
        ' rank row ties rank "1" and rating "AAA" to that agency for the rank look-up.
        Dim agencyRow As DataRow = agencies.NewRow()
        agencyRow("Agency") = agency
        agencies.Rows.Add(agencyRow)
        Dim ranks As DataTable = AppServer.Store.Table("aaBndRatingPdf")
        Dim rankRow As DataRow = ranks.NewRow()
        rankRow("Agency") = agency
        rankRow("qRank") = "1"
        rankRow("Rating") = "AAA"
        ranks.Rows.Add(rankRow)

        Dim screen As New UCIssuerList
        Dim groups As List(Of String) = Nothing, listedAgencies As List(Of String) = Nothing
        Dim saved As DataRow
        Try
            OpenTab(screen, "Issuer List", Sub()
                                               ' The handler is set before the New button is
                                               ' pressed below, because that press is what shows
                                               ' the issuer form it fills.
                                               WhenShown(Of FormIssuerGroupCode)(Sub(f)
                                                                                     Find(Of TextEdit)(f, "txtIssuerCode").EditValue = issuer
                                                                                     Find(Of TextEdit)(f, "txtIssuerName").EditValue = "Utility Issuer " & suffix
                                                                                     PickFromList(f, "cmbIssuerGroupCode", "UTIL")
                                                                                     ' Read right after the pick, so it holds the list
                                                                                     ' that pick loaded.
                                                                                     groups = Listed(f, "cmbIssuerGroupCode")
                                                                                     PickFromList(f, "cmbRating", agency)
                                                                                     listedAgencies = Listed(f, "cmbRating")
                                                                                     PickFromList(f, "cmbRank", "1")
                                                                                     Find(Of CalcEdit)(f, "calShareholdersFund").EditValue = 1500000D
                                                                                     Answers.Enqueue(DialogResult.Yes)
                                                                                     Press(f, "BtnOK")
                                                                                     ' Clearing drops any answer the OK press did not
                                                                                     ' use, so it cannot answer a later box.
                                                                                     Answers.Clear()
                                                                                 End Sub)
                                               screen.GridUC1.BtnNew1.PerformClick()
                                           End Sub)
            ' Single fails if the save stored no issuer of this code or more than one.
            saved = AppServer.Store.Table("aaAAAIssuerSdf").Select("qIssuerCode = '" & issuer & "'").Single()
            Assert.Equal("UTIL", CStr(saved("qIssuerGrpCode")))
            Assert.Equal(agency, CStr(saved("Rating")))
            Assert.Equal("1", CStr(saved("qRank")))
        Finally
            ' the test's agency, rank and issuer would show on the other issuer screens
            agencies.Rows.Remove(agencyRow)
            ranks.Rows.Remove(rankRow)
            ' Removes every row of the test's issuer code, not only the one asserted on.
            For Each row As DataRow In AppServer.Store.Table("aaAAAIssuerSdf").Select("qIssuerCode = '" & issuer & "'")
                row.Table.Rows.Remove(row)
            Next
        End Try
        Assert.Contains("UTIL", groups)
        Assert.Contains("GOV", groups)
        Assert.Contains(agency, listedAgencies)
        Assert.Contains("New Issuer Added.", Messages)
    End Sub

    ' UTF > UTF Order Grouping: the process group look-up (UTFPROCESSGROUP) lists the process groups;
    ' the search lists the pending orders of the group picked only, and the ticked ones are grouped.
    <Fact>
    Public Sub UtfOrderGroupingListsTheProcessGroupsAndGroupsTheOrdersOfOne()
        SignIn()
        ' Five characters, so order IDs such as "UPG" plus suffix plus "A" stay apart from other
        ' runs' orders.
        Dim suffix As String = Guid.NewGuid().ToString("N").Substring(0, 5).ToUpper()
        Dim orders As DataTable = AppServer.Store.Table("FoUTFPositionTrn")
        ' The column is added only when the store's order table lacks it, since the process group
        ' filter needs it.
        If Not orders.Columns.Contains("qUTFProcessGrpID") Then orders.Columns.Add("qUTFProcessGrpID")
        ' Orders A and B belong to UTFG5A and C to UTFG5B, so a search on UTFG5A should show A and
        ' B only, and C should stay ungrouped.
        For Each o As String() In {New String() {"A", "UTFG5A"}, New String() {"B", "UTFG5A"}, New String() {"C", "UTFG5B"}}
            Dim row As DataRow = orders.NewRow()
            row("qUTFTrnID") = "UPG" & suffix & o(0)
            ' An empty order ID marks an order not yet grouped; grouping fills it, and the final
            ' checks read it back.
            row("qUTFOrderID") = ""
            row("qCPCode") = "FH92"
            row("qFundCode") = "FUND01"
            row("qStockCode") = "UTF001"
            row("qCompanyID") = "MY"
            row("qTrnCode") = "UP"
            ' The trade date matches the one set on the screen (22 July 2031), so the search finds
            ' these orders.
            row("TradeDate") = "2031-07-22T00:00:00"
            row("ValueDate") = "2031-07-22T00:00:00"
            row("TranUnit") = "500"
            row("GroupingFlag") = "1"
            row("Uploaded") = "A"
            row("qUTFProcessGrpID") = o(1)
            orders.Rows.Add(row)
        Next
        ' Indexing with (0) fails if the setting row is absent; its value is set to "True" for the
        ' run and restored in Finally.
        Dim setting As DataRow = AppServer.Store.Table("_Setting").Select("S_Name = 'EODCompleted_OP_UW'")(0)
        Dim settingBefore As Object = setting("S_Value")
        Dim screen As New ObreRo.UcUTFGroupOrder
        Dim groups As List(Of String) = Nothing, shownOrders As String() = Nothing
        Try
            setting("S_Value") = "True"
            OpenTab(screen, "UTF Order - Grouping",
                    Sub()
                        Find(Of FendarenControls.FendarenLookUpEdit)(screen, "cmbCPCode").SetMyValue("FH92")
                        Find(Of DateEdit)(screen, "dtpTradeDate").EditValue = New Date(2031, 7, 22)
                        Find(Of DateEdit)(screen, "dtpValueDate").EditValue = New Date(2031, 7, 23)
                        PickFromList(screen, "cmbUTFProcessGrpID", "UTFG5A")
                        groups = Listed(screen, "cmbUTFProcessGrpID")
                        Press(screen, "btnSearch")
                        Dim grid = Find(Of GridControl)(screen, "Grid_Data")
                        Dim rows As DataTable = CType(grid.DataSource, DataTable)
                        ' Sorted IDs make the comparison independent of the order the grid shows
                        ' them in.
                        shownOrders = rows.DefaultView.Cast(Of DataRowView).Select(Function(r) CStr(r("qUTFTrnID"))).OrderBy(Function(id) id).ToArray()
                        Dim view = CType(grid.MainView, GridView)
                        For Each id As String In shownOrders
                            ' Each ID is mapped to its DataTable row index, then to the grid's row
                            ' handle, and that row is selected as a tick.
                            view.SelectRow(view.GetRowHandle(rows.Rows.IndexOf(rows.Select("qUTFTrnID = '" & id & "'")(0))))
                        Next
                        Press(screen, "BtnSave")
                    End Sub)
        Finally
            setting("S_Value") = settingBefore
        End Try
        Assert.Contains("UTFG5A", groups)
        Assert.Contains("UTFG5B", groups)
        Assert.Equal({"UPG" & suffix & "A", "UPG" & suffix & "B"}, shownOrders)
        ' The two ticked orders, A and B, become a single grouped order.
        Assert.Equal("2 UTF order(s) grouped into 1 order(s).", Messages.Last())
        Dim orderA As String = CStr(orders.Select("qUTFTrnID = 'UPG" & suffix & "A'")(0)("qUTFOrderID"))
        ' A got an order ID, B shares it, and C, left out of the search, keeps an empty one.
        Assert.NotEqual("", orderA)
        Assert.Equal(orderA, CStr(orders.Select("qUTFTrnID = 'UPG" & suffix & "B'")(0)("qUTFOrderID")))
        Assert.Equal("", CStr(orders.Select("qUTFTrnID = 'UPG" & suffix & "C'")(0)("qUTFOrderID")))
    End Sub

    ' PORTFOLIO > Setting > Port. Fund Fee Setting: the fee type and the settle code (FEEACCRUALCODESDF)
    ' are picked from their lists (the end-of-month fee types left out) and the fee is saved.
    <Fact>
    Public Sub FundFeeSettingSavesAFeeOfTheTypeAndSettleCodePickedFromTheirLists()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        Dim feeTypes As List(Of String) = Nothing, settleCodes As List(Of String) = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      ' The fund is set directly, while fee type and settle code
                                      ' go through PickFromList so their lists are loaded before
                                      ' Listed reads them.
                                      frmFundAccFee.cmbFundCode.SetMyValue("FUND04")
                                      PickFromList(frmFundAccFee, "cmbFeeType", "TRUSTEE")
                                      feeTypes = Listed(frmFundAccFee, "cmbFeeType")
                                      PickFromList(frmFundAccFee, "cmbSettleCode", "SETTLE02")
                                      settleCodes = Listed(frmFundAccFee, "cmbSettleCode")
                                      frmFundAccFee.cmbFeeCalcMethod.SetMyValue("P")
                                      frmFundAccFee.cmbBaseValue.SetMyValue("NAV")
                                      frmFundAccFee.cmbCycle.SetMyValue("1")
                                      frmFundAccFee.cmbFrequency.SetMyValue("D")
                                      frmFundAccFee.cmbLeapYrMethod.SetMyValue("365")
                                      ' The fee is added to the form's list first; Yes is queued
                                      ' before Save as the reply to its confirmation.
                                      Press(frmFundAccFee, "btnAdd")
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                  End Sub)
        Assert.Contains("TRUSTEE", feeTypes)
        ' An end-of-month fee type, which the fee type list leaves out.
        Assert.DoesNotContain("EOMMGT", feeTypes)
        Assert.Contains("SETTLE01", settleCodes)
        Assert.Contains("SETTLE02", settleCodes)
        Dim saved As DataRow = AppServer.Store.Table("BoAAAFeeAccrualSdf").Select("qFundCode = 'FUND04' AND qFeeType = 'TRUSTEE'").Single()
        Assert.Equal("SETTLE02", CStr(saved("qSettleCode")))
    End Sub

End Class
