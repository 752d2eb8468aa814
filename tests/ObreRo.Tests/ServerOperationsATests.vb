Imports DevExpress.XtraGrid
Imports ObreRo

' Jobs whose last step is a server operation that did nothing before (issue 36, part A), each driven
' through its screen as the ribbon handler creates it and checked in what the screen lists again.
Public Class ServerOperationsATests

    Private Shared Function UniqueCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
    End Function

    ' CASH > Non-Omnibus Placement Editing: the placement selected and deleted (confirmed) is cancelled:
    ' the list loaded again no longer shows it, and the other placement of the date stays.
    <Fact>
    Public Sub CancelledPlacementIsGoneFromTheListLoadedAgain()
        SignIn()
        Dim cancelled As String = UniqueCode("PLC"), kept As String = UniqueCode("PLC")
        Dim maturity As New Date(2027, 6, 9)
        For Each id As String In {cancelled, kept}
            AppServer.Store.Insert("FoCshPositionTrn", "qCshTrnID", id, "qFundCode", "FUND04", "qCPCode", "CPP5", "qCshType", "FDP", "SettCurrency", "MYR", "qStockCode", "FDP*MYR*CPP5",
                                   "FaceValue", 10000D, "Cost", 10000D, "MaturityPrinciple", 10000D, "InterestRM", 0D, "Rate", 0.04D, "Tenor", 30, "TradeDate", maturity.AddDays(-30), "MaturityDate", maturity,
                                   "FoCshAccruedValuation", 0, "SourceBankAccNo", "BANKAC04", "RolloverFlag", 0)
        Next
        Dim UC As New UcRCFoCashPlacementEdit
        Dim before As List(Of String) = Nothing, after As List(Of String) = Nothing
        OpenTab(UC, "Non-Omnibus Placement Editing",
                Sub()
                    Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtMaturityDate").DateTime = maturity
                    Press(UC, "btnLoadAll")
                    Dim grid As GridControl = Find(Of GridControl)(UC, "GridControl1")
                    before = ListedIn(grid, "qCshTrnID")
                    Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                    view.SetRowCellValue(before.IndexOf(cancelled), "Selection", True)
                    Answers.Enqueue(DialogResult.Yes)
                    Press(UC, "btnDelete")
                    after = ListedIn(grid, "qCshTrnID")
                End Sub)
        Assert.Contains(cancelled, before)
        Assert.Contains(kept, before)
        Assert.DoesNotContain(cancelled, after)
        Assert.Contains(kept, after)
    End Sub

    ' SBL > Billing Transaction, Generate: the agent's pending billing is generated on the accounting date
    ' (no longer pending) and the enquiry then lists it as billed.
    <Fact>
    Public Sub GeneratedSblBillingIsListedAsBilled()
        SignIn()
        Dim agent As String = UniqueCode("AG")
        AppServer.Store.Insert("SBLBillingAmountTrn", "qEventTrxID", agent & "P", "qMasterID", agent & "M", "qFundCode", "FUND01", "qStockCode", "SBLS7A", "qCPCode", agent,
                               "AccDate", New Date(2026, 11, 30), "MonthEndDate", New Date(2026, 11, 30), "BillingAmt", 450.75D, "SCNetProceed", 450.75D, "TranExpenses", 0D,
                               "SettCurrency", "MYR", "CurrExchgRate", 1D, "CshRollOverFlag", "0")
        Dim _uc As New UcRSBLBillingEvents
        Dim pending As List(Of String) = Nothing, pendingAfter As List(Of String) = Nothing
        Dim billed As List(Of String) = Nothing, status As List(Of String) = Nothing
        OpenTab(_uc, "Billing Transaction Event",
                Sub()
                    Dim grid As GridControl = Find(Of GridControl)(_uc, "gcBillingTran")
                    Dim agency As DevExpress.XtraEditors.LookUpEdit = Find(Of DevExpress.XtraEditors.LookUpEdit)(_uc, "cmbAgency")
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbMode").SelectedIndex = 1
                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpAccDate").DateTime = New Date(2026, 11, 30)
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    pending = ListedIn(grid, "qMasterID")
                    Answers.Enqueue(DialogResult.OK)
                    Press(_uc, "btnSave")
                    ' the screen goes back to the enquiry
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    billed = ListedIn(grid, "qMasterID")
                    status = ListedIn(grid, "Status")
                    Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbMode").SelectedIndex = 1
                    agency.EditValue = agent
                    Press(_uc, "BtnSearch")
                    pendingAfter = ListedIn(grid, "qMasterID")
                End Sub)
        Assert.Equal({agent & "M"}, pending.ToArray())
        Assert.Empty(pendingAfter)
        Assert.Equal({agent & "M"}, billed.ToArray())
        Assert.Equal({"Billed"}, status.ToArray())
    End Sub

End Class
