' Jobs that end in server operations of the portfolio, report, bond, cash and trade matching services,
' tried through their screens against the application server stand-in.
Public Class ServerOperationsBTests

    ''' <summary>The grid's row handle of the row whose column holds the value (-1 when none).</summary>
    Private Shared Function RowOf(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal column As String, ByVal value As String) As Integer
        ' Walks row handles 0 to RowCount-1, which in a grid view follow the shown order, and
        ' compares each cell's string form, so a null cell matches an empty string; the first
        ' match wins.
        For i As Integer = 0 To view.RowCount - 1
            If Convert.ToString(view.GetRowCellValue(i, column)) = value Then Return i
        Next
        ' -1 tells the callers that the value is not listed; several assertions compare against
        ' it.
        Return -1
    End Function

    ' PORTFOLIO > Edit Reversal Date: a transaction and a settlement ticked take the reversal date entered,
    ' and list with it again; a settlement is listed on its accounting date only, a transaction on its trade date.
    <Fact>
    Public Sub EditReversalDateStoresTheDateOfATransactionAndASettlementTicked()
        SignIn()
        ' One six-character key shared by the three seeded IDs, which add the prefixes RVT, RVS
        ' and RVW.
        Dim key As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim bizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' The transaction and the first settlement are dated on the business date and carry a
        ' reversal date of 31 December 2026, which the test replaces.
        AppServer.Store.Insert("BoAAAPositionTrn", "qEventTrxID", "RVT" & key, "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "EQT", "qTrnCode", "SP", "TradeDate", bizDate, "AccDate", bizDate, "RevDate", New Date(2026, 12, 31))
        AppServer.Store.Insert("pBoAAASettTran", "qSettleID", "RVS" & key, "qEventTrxID", "RVT" & key, "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "EQT", "qTrnCode", "SP", "SettleDate", bizDate, "AccDate", bizDate, "RevDate", New Date(2026, 12, 31), "SettleAmt", 1000)
        ' A second settlement, a week earlier and with no reversal date, shows that settlements
        ' are listed by accounting date.
        AppServer.Store.Insert("pBoAAASettTran", "qSettleID", "RVW" & key, "qEventTrxID", "RVT" & key, "qFundCode", "FUND01", "qStockCode", "1155", "qProductType", "EQT", "qTrnCode", "SP", "SettleDate", bizDate.AddDays(-7), "AccDate", bizDate.AddDays(-7), "SettleAmt", 400)
        Dim _uc As New ObreRo.UcRPEditRevDate
        Dim tranAgain As Object = Nothing, settAgain As Object = Nothing, weekBefore As Integer = -1, onItsDay As Integer = -1, tranOnWeekBefore As Integer = 0
        ' Saving starts the screen afresh (transactions), so the kind is chosen before each listing.
        Dim list = Sub(kind As Integer)
                       Find(Of DevExpress.XtraEditors.ComboBoxEdit)(_uc, "CmbAction").SelectedIndex = kind
                       Press(_uc, "btnListTran")
                   End Sub
        ' changeDate lists the kind, ticks Selection on the row whose column holds id, enters the
        ' new date, and saves with Yes queued for the confirmation.
        Dim changeDate = Sub(kind As Integer, column As String, id As String)
                             list(kind)
                             Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcTranList").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                             view.SetRowCellValue(RowOf(view, column, id), "Selection", True)
                             ' Typed as text, 3/2/2027 is read month first, as the assertions
                             ' expecting 2 March 2027 show, so the result depends on the culture
                             ' the test runs under.
                             Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpReversalDate").Text = "3/2/2027"
                             Answers.Enqueue(DialogResult.Yes)
                             Press(_uc, "btnSave")
                         End Sub
        ' listedDate lists the kind again after the save and returns the row's RevDate cell, so
        ' the value checked is the one listed anew.
        Dim listedDate = Function(kind As Integer, column As String, id As String) As Object
                             list(kind)
                             Dim view = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "gcTranList").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                             Return view.GetRowCellValue(RowOf(view, column, id), "RevDate")
                         End Function
        OpenTab(_uc, "Edit Reversal Date Screen ", Sub()
                                                       changeDate(0, "qEventTrxID", "RVT" & key)
                                                       tranAgain = listedDate(0, "qEventTrxID", "RVT" & key)
                                                       changeDate(1, "qSettleID", "RVS" & key)
                                                       settAgain = listedDate(1, "qSettleID", "RVS" & key)
                                                       ' Read from the settlement listing left by the
                                                       ' previous call, on the screen's own date, where the
                                                       ' week-old settlement must not appear.
                                                       weekBefore = RowOf(ViewOf(_uc, "gcTranList"), "qSettleID", "RVW" & key)
                                                       ' Moving the date a week back lists the older
                                                       ' settlement, whose accounting date that is.
                                                       Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpDate").DateTime = bizDate.AddDays(-7)
                                                       list(1)
                                                       onItsDay = RowOf(ViewOf(_uc, "gcTranList"), "qSettleID", "RVW" & key)
                                                       ' The same earlier date with the transaction kind:
                                                       ' the transaction, traded on the business date, must
                                                       ' be absent.
                                                       list(0)
                                                       tranOnWeekBefore = RowOf(ViewOf(_uc, "gcTranList"), "qEventTrxID", "RVT" & key)
                                                   End Sub)
        ' Each of the two saves reports one message made of "1" followed by the language's
        ' reversal-date text.
        Assert.Equal(2, Messages.Where(Function(m) m = "1" & MainMdl.MYLanguage.Str_RevDate).Count())
        Assert.Equal(New Date(2027, 3, 2), CDate(tranAgain))
        Assert.Equal(New Date(2027, 3, 2), CDate(settAgain))
        Assert.Equal(-1, weekBefore)
        Assert.NotEqual(-1, onItsDay)
        Assert.Equal(-1, tranOnWeekBefore)
    End Sub

    ' REPORT > Report Wizard, a layout report (.repx): the tables (queries) of the layout picked are listed
    ' with the query and type entered and saved; chosen again the report lists them; deleted, its tables go.
    <Fact>
    Public Sub ReportWizardKeepsTheTablesOfALayoutReportAndDeletesThemWithIt()
        SignIn()
        ' The report ID doubles as the layout's Name and the file name of the .repx in the temp
        ' folder.
        Dim rptId As String = "dxWiz" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim picked As String = IO.Path.Combine(IO.Path.GetTempPath(), rptId & ".repx")
        ' Two custom SQL queries, Holdings and Funds, in the XML the layout keeps for its
        ' SqlDataSource.
        Dim source As String = "<SqlDataSource Name=""sqlDataSource1""><Query Type=""CustomSqlQuery"" Name=""Holdings""><Sql>select 1</Sql></Query><Query Type=""CustomSqlQuery"" Name=""Funds""><Sql>select 2</Sql></Query></SqlDataSource>"
        ' The layout is written by hand: its component storage holds the data source as Base64 of
        ' the UTF-8 XML above, and the query names the wizard lists come from there.
        IO.File.WriteAllText(picked, "<?xml version=""1.0"" encoding=""utf-8""?><XtraReportsLayoutSerializer Ref=""1"" Name=""" & rptId & """ DataSource=""#Ref-0""><ComponentStorage><Item1 Ref=""0"" ObjectType=""DevExpress.DataAccess.Sql.SqlDataSource,DevExpress.DataAccess.v19.1"" Name=""sqlDataSource1"" Base64=""" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(source)) & """ /></ComponentStorage></XtraReportsLayoutSerializer>")
        Dim FormUser As New ObreRo.FormRRURWizard
        Dim listedNew As List(Of String) = Nothing, listedAgain As List(Of String) = Nothing, queriesAgain As List(Of String) = Nothing
        OpenDialog(FormUser, Sub()
                                 ' DX picks the layout report type before Next is clicked, so the
                                 ' next page holds the report ID, the path and the query grid.
                                 Find(Of DevExpress.XtraEditors.RadioGroup)(FormUser, "RGRptType").EditValue = "DX"
                                 Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(FormUser, "WizUR")
                                 ' Next is found among the wizard's visible buttons by its caption
                                 ' and clicked, the way a user moves on.
                                 AllControls(wizard).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text = wizard.NextText).PerformClick()
                                 Dim page = Find(Of ObreRo.UCRRWizard)(FormUser, "UCRRWizard")
                                 Dim cmbRptID = Find(Of FendarenControls.FendarenLookUpEdit)(page, "CmbRptID")
                                 Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(page, "GridMain")
                                 cmbRptID.Focus()
                                 cmbRptID.Text = rptId
                                 ' Queued before focus leaves the report ID, so any question
                                 ' raised on leaving it is answered Yes; DoEvents lets that focus
                                 ' change run.
                                 Answers.Enqueue(DialogResult.Yes)
                                 Find(Of Control)(page, "TxtEditReportDes").Focus()
                                 Application.DoEvents()
                                 ' The file is queued before the path button is clicked, so the
                                 ' open dialog it shows returns the .repx.
                                 ChooseFile(picked)
                                 Dim pathEdit = Find(Of DevExpress.XtraEditors.ButtonEdit)(page, "BtnEditReportPath")
                                 pathEdit.PerformClick(pathEdit.Properties.Buttons(0))
                                 listedNew = ListedIn(grid, "ArrParamName")
                                 ' The query rows are edited in the grid's DataTable: ArrCaption
                                 ' takes the SQL and SubSearchInfo the type, D for the first query
                                 ' and L for the second.
                                 Dim queries As DataTable = CType(grid.DataSource, DataTable)
                                 queries.Rows(0)("ArrCaption") = "select qFundCode, qStockCode from BoAAAPositionMstHst where HistoryDate = @Date"
                                 queries.Rows(0)("SubSearchInfo") = "D"
                                 queries.Rows(1)("ArrCaption") = "select qFundCode from aaAAAFundSdf"
                                 queries.Rows(1)("SubSearchInfo") = "L"
                                 Find(Of DevExpress.XtraEditors.TextEdit)(page, "TxtEditReportDes").Text = "Wizard Layout Report"
                                 Press(page, "BtnSave")
                                 ' Picking the ID again reloads the saved report, whose grid
                                 ' should list the same tables and types.
                                 PickFromList(page, "CmbRptID", rptId)
                                 listedAgain = ListedIn(grid, "ArrParamName")
                                 queriesAgain = ListedIn(grid, "SubSearchInfo")
                                 Answers.Enqueue(DialogResult.Yes)
                                 Press(page, "BtnDelete")
                             End Sub)
        Assert.Equal({"Holdings", "Funds"}, listedNew.ToArray())
        Assert.Equal({"Holdings", "Funds"}, listedAgain.ToArray())
        Assert.Equal({"D", "L"}, queriesAgain.ToArray())
        ' After Delete with Yes, neither the report's queries nor its wizard row are left in the
        ' store.
        Assert.Empty(AppServer.Store.Table("aaAAARptQuerySdf").Select("qRepID = '" & rptId & "'"))
        Assert.Empty(AppServer.Store.Table("aaAAARepWizSdf").Select("qRepID = '" & rptId & "'"))
    End Sub

End Class
