Imports DevExpress.XtraEditors
Imports ObreRo

' The screens the ribbon handlers of FormOnePortFolioMain.6.vb open, each created as its handler creates it.
Public Class ScreensOfPiece6Tests

    Private Shared Function Listed(ByVal grid As GridUC, ByVal column As String) As List(Of String)
        Return CType(grid._Grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToList()
    End Function

    ' Loan > Setting > Borrower: the borrower list; New opens the borrower form, a borrower with no
    ' code is not saved, a filled one is saved and listed again.
    <Fact>
    Public Sub BorrowerIsAddedAndListed()
        SignIn()
        Dim code As String = "BR" & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLBorrowerSdf
        Dim stillOpenWithoutCode As Boolean = False
        OpenTab(uc, "Borrower", Sub()
                                    Assert.Contains("BORROW01", Listed(uc.GridUC1, "qBorrowerCode"))
                                    WhenShown(Of FormRLBorrowerSdf)(Sub(f)
                                                                        f.txtBorrowerName.Text = "Test Borrower"
                                                                        f.txtAddress.Text = "1 Jalan Test"
                                                                        f.txtContactPerson.Text = "Ali"
                                                                        f.txtContactNo.Text = "0312345678"
                                                                        f.txtRating.Text = "AA"
                                                                        f.calcPaidUpcCapital.EditValue = 1000000D
                                                                        f.btnSave.PerformClick()
                                                                        stillOpenWithoutCode = f.Visible
                                                                        f.txtBorrowerCode.Text = code
                                                                        f.btnSave.PerformClick()
                                                                    End Sub)
                                    uc.GridUC1._ToolBar.Items("BtnNew1").PerformClick()
                                    Assert.Contains(code, Listed(uc.GridUC1, "qBorrowerCode"))
                                End Sub)
        Assert.True(stillOpenWithoutCode)
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Assert.Single(Messages))
    End Sub

    ' Loan > Setting > Security Agent: Edit on a focused agent opens its form loaded with that agent;
    ' a new name is saved and listed again.
    <Fact>
    Public Sub SecurityAgentIsEditedAndListed()
        SignIn()
        Dim name As String = "Agent " & DateTime.Now.ToString("HHmmssfff")
        Dim uc As New UcRLSecAgentSdf
        Dim loadedCode As String = Nothing
        OpenTab(uc, "Security Agent", Sub()
                                          uc.GridUC1._GridView.FocusedRowHandle = Listed(uc.GridUC1, "qSecAgentCode").IndexOf("SECAGE22")
                                          WhenShown(Of FormRLSecAgentSdf)(Sub(f)
                                                                              loadedCode = f.txtSecAgentCode.Text
                                                                              f.txtSecAgentName.Text = name
                                                                              f.btnSave.PerformClick()
                                                                          End Sub)
                                          uc.GridUC1._ToolBar.Items("ToolStripButton3").PerformClick()
                                          Dim names = Listed(uc.GridUC1, "SecAgentName")
                                          Assert.Equal(name, names(Listed(uc.GridUC1, "qSecAgentCode").IndexOf("SECAGE22")))
                                      End Sub)
        Assert.Equal("SECAGE22", loadedCode)
        Assert.Equal(MainMdl.MYLanguage.Str_RecordSaved, Assert.Single(Messages))
    End Sub

    ' Derivative > Currency Forward > Currency Hedge: a fund's hedge positions are listed with the
    ' order amount opposite to the hedge needed, rounded down as chosen; Select ticks them all.
    <Fact>
    Public Sub CurrencyHedgeListsRoundedOrdersAndTicksAll()
        SignIn()
        Dim uc As New UcRDFWDCurHedge
        OpenTab(uc, "Currency Hedge", Sub()
                                          uc.cmbRoundOption.SelectedIndex = 1
                                          uc.cmbFundCode.PerformClick(uc.cmbFundCode.Properties.Buttons(0))
                                          uc.cmbFundCode.EditValue = "FUND04"
                                          uc.btnRefresh.PerformClick()
                                          Dim rows = CType(uc.gcCurHedge.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
                                          Dim sample As DataRow = rows.Single(Function(r) Convert.ToString(r("FundName")) = "Hedge Sample Fund")
                                          Assert.Equal(-12300D, CDec(sample("OrderAmt")))
                                          Assert.Equal(0.9D, CDec(sample("TargetHedgeRatio")))
                                          Dim over As DataRow = rows.Single(Function(r) Convert.ToString(r("FundName")) = "Hedge Sample Fund Over")
                                          Assert.Equal(5100D, CDec(over("OrderAmt")))
                                          Assert.Equal(GetType(Boolean), CType(uc.gcCurHedge.DataSource, DataTable).Columns("Select").DataType)
                                          uc.chkAll.Checked = True
                                          Assert.All(rows, Sub(r) Assert.True(CBool(r("Select"))))
                                      End Sub)
    End Sub
End Class
