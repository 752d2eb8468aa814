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
    Public Sub ReverseRepoListsTheFundsBondsToFreezeAndRefusesASaveWithoutTheDealDetails()
        SignIn()
        Dim _uc As New ObreRo.UCRCBoReverseRepoList
        Dim listed As List(Of String) = Nothing, noBonds As Boolean
        OpenTab(_uc, "Reverse Repo Screen", Sub()
                                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcRR")
                                                Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(_uc, "cmbFundCode")
                                                ' A fund without bonds: the screen says so and stays locked.
                                                fund.SetMyValue("FUND04")
                                                noBonds = Not Find(Of DevExpress.XtraEditors.SimpleButton)(_uc, "btnSave").Enabled
                                                fund.SetMyValue("FUND05")
                                                listed = ListedIn(grid, "qMasterID")
                                                Press(_uc, "btnSave")
                                            End Sub)
        Assert.True(noBonds)
        Assert.Equal({"RRB0000501", "RRB0000502"}, listed.ToArray())
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("FUND04 don't has any bond in", Messages(0))
        Assert.Equal("Error! Please insert all the information.", Messages(1))
    End Sub

End Class
