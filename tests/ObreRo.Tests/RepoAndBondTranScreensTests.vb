' The reverse repo list and the bond multipurpose transaction screens, created as the ribbon
' handlers of FormOnePortFolioMain.7.vb create them, against the application server stand-in.
Public Class RepoAndBondTranScreensTests

    <Fact>
    Public Sub BondMultipurposeTransactionComputesCostAndNetProceedsAndSavesTheTransaction()
        SignIn()
        Dim _uc As New ObreRo.UcRPBNDMultipurposeTran
        Dim remark As String = "MPT-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim cost As String = Nothing, net As String = Nothing, fundAfter As String = Nothing, maturity As Date
        OpenTab(_uc, "Multipurpose Transaction", Sub()
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbStockCode").SetMyValue("MGS2030")
                                                     maturity = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpMaturityDate").DateTime
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtUnit").Text = "1000000"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtPrice").Text = "98.5"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "TxtExpenses").Text = "10"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtIncome").Text = "30"
                                                     Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "lstRemarks").Text = remark
                                                     cost = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtCost").Text
                                                     net = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtSCNetProceed").Text
                                                     ' No fund chosen yet: the rules stop the save before any question.
                                                     Press(_uc, "BtnSave")
                                                     Assert.Empty(Messages)
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").SetMyValue("FUND01")
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCPCode").SetMyValue("DDSBRK1")
                                                     Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbInvType").SetMyValue("AFS")
                                                     Answers.Enqueue(DialogResult.OK)
                                                     Press(_uc, "BtnSave")
                                                     fundAfter = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode").Text
                                                 End Sub)
        Assert.Equal(985000D, CDec(cost))
        Assert.Equal(-984980D, CDec(net))
        Assert.Equal(New Date(2026, 1, 2), maturity)
        ' The save was confirmed and done; the form is reset for the next entry.
        Assert.Equal({"Would you like to continue save?", "Done"}, Messages.ToArray())
        Assert.Equal("", fundAfter)
        Dim saved = AppServer.Store.Table("BoAAAMultipurposeTrn").Select("Remarks = '" & remark & "'")
        Assert.Single(saved)
        Assert.Equal("FUND01", CStr(saved(0)("qFundCode")))
        Assert.Equal("MGS2030", CStr(saved(0)("qStockCode")))
        Assert.Equal(-984980D, CDec(saved(0)("SCNetProceed")))
    End Sub

    <Fact>
    Public Sub ReverseRepoRefusesASaveWithoutTheDealDetailsAndBooksTheRepoOnTheBondsFrozen()
        SignIn()
        Dim _uc As New ObreRo.UCRCBoReverseRepoList
        Dim listed As List(Of String) = Nothing, noBonds As Boolean, total As String = Nothing, fundAfter As String = Nothing
        Dim deals As List(Of String) = Nothing, shown As String() = Nothing, totalShown As String = Nothing
        OpenTab(_uc, "Reverse Repo Screen", Sub()
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcRR")
                                                Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode")
                                                ' A fund without bonds: the screen says so and stays locked.
                                                fund.SetMyValue("FUND04")
                                                noBonds = Not Find(Of DevExpress.XtraEditors.SimpleButton)(_uc, "btnSave").Enabled
                                                fund.SetMyValue("FUND05")
                                                listed = ListedIn(grid, "qMasterID")
                                                Press(_uc, "btnSave")
                                                ' Part of the first bond and all of the second are frozen for the repo.
                                                Dim view = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                                                view.SetRowCellValue(0, "sendFreezeUnit", 1500000D)
                                                view.SetRowCellValue(1, "sendFreezeUnit", 1000000D)
                                                total = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtTotal").Text
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbCurrency").SetMyValue("MYR")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFI").SetMyValue("RRFI01")
                                                Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSourceBankAcc").SetMyValue("RRACC0501")
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceAmount").Value = 2000000D
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceRate").Value = 3.5D
                                                Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceHairCut").Value = 10D
                                                Answers.Enqueue(DialogResult.OK)
                                                Press(_uc, "btnSave")
                                                fundAfter = fund.Text
                                                ' The deal is listed again for the fund and opened for editing: the screen shows it back.
                                                WhenShown(Of ObreRo.FormRPReverseRepoListing)(Sub(f)
                                                                                                  Find(Of FendarenControls.FendarenLookUpEdit)(f, "cmbFundCode").SetMyValue("FUND05")
                                                                                                  deals = ListedIn(Find(Of DevExpress.XtraGrid.GridControl)(f, "gcRecord"), "qCPCode")
                                                                                                  Press(f, "btnEdit")
                                                                                              End Sub)
                                                Press(_uc, "btnEdit")
                                                shown = {fund.Text, Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFI").Text, Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbSourceBankAcc").Text,
                                                         CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceAmount").Value)), CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceRate").Value)), CStr(CDbl(Find(Of DevExpress.XtraEditors.CalcEdit)(_uc, "ceHairCut").Value))}
                                                totalShown = Find(Of DevExpress.XtraEditors.TextEdit)(_uc, "txtTotal").Text
                                            End Sub)
        Assert.True(noBonds)
        Assert.Equal({"RRB0000501", "RRB0000502"}, listed.ToArray())
        Assert.Equal("(Selected) Total Freeze Market Value : 2,513,750.00. Total Freeze Units : 2,500,000.00", total)
        Assert.Equal(4, Messages.Count)
        Assert.StartsWith("FUND04 don't has any bond in", Messages(0))
        Assert.Equal("Error! Please insert all the information.", Messages(1))
        Assert.Equal({"Are you sure to Save the record?", "Reverse Repo Event Done."}, Messages.Skip(2).ToArray())
        Assert.Equal("", fundAfter)
        ' The repo stored as one cash event on the security RER*MYR*RRF1, listed again and shown back with its bonds frozen.
        Assert.Single(AppServer.Store.Table("BoAAAPositionTrn").Select("qFundCode = 'FUND05' AND qTrnCode = 'RE' AND qStockCode = 'RER*MYR*RRF1'"))
        Assert.Equal({"RRFI01"}, deals.ToArray())
        Assert.Equal({"FUND05", "RRFI01", "RRACC0501", "2000000", "3.5", "10"}, shown)
        Assert.Equal(total, totalShown)
    End Sub

End Class
