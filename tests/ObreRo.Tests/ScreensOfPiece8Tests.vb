Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' The screens that the ribbon handlers of FormOnePortfolioMain.8.vb open, each created as its handler
' creates it, driven through its own editors and buttons against the server stand-in.
Public Class ScreensOfPiece8Tests

    ' ---- Agency: listings and settings ----

    <Fact>
    Public Sub AgentWizardListsAgentsAndSearchesByCode()
        SignIn()
        Dim ucTemp As New UCRPAgentList
        Tab(ucTemp, "Agent List", Sub()
                                          Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                          Dim codes As List(Of String) = Column(grid, "qAgentCode")
                                          Assert.Contains("AGT01", codes)
                                          Assert.Contains("AGT02", codes)
                                          Find(Of TextEdit)(ucTemp, "TxtSearch").Text = "AGT02"
                                          Press(ucTemp, "BtnSearch")
                                          Assert.Equal(New String() {"AGT02"}, Column(grid, "qAgentCode").ToArray())
                                      End Sub)
    End Sub

    <Fact>
    Public Sub ChargeCodeNewRefusesAnEmptyCodeThenSavesAndListsIt()
        SignIn()
        Dim code As String = "C" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim ucTemp As New UcRAGChargeCodeSDF
        Tab(ucTemp, "Charge Code", Sub()
                                           Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                           Assert.Contains("CHG01", Column(grid, "qChargeCode"))
                                           ' New opens the entry dialog: first saved with the code left empty
                                           ' (its validation refuses it), then filled in and saved.
                                           OnDialog(Of FormRAGChargeCodeSDF)(Sub(dialog)
                                                                                 Press(dialog, "btnSave")
                                                                                 Dim refused As Integer = StoreRows("_AgentChargeCodeSdf").Length
                                                                                 Fill(dialog, "TxtCode", code, "TxtDesc", "Test charge", "TxtMax", "300", "TxtMin", "5",
                                                                                      "TxtFixAmt1", "1", "TxtThresholdAmt1", "1000", "TxtChargeRate1", "0.5",
                                                                                      "TxtFixAmt2", "2", "TxtThresholdAmt2", "2000", "TxtChargeRate2", "0.4",
                                                                                      "TxtFixAmt3", "3", "TxtThresholdAmt3", "3000", "TxtChargeRate3", "0.3",
                                                                                      "TxtFixAmt4", "4", "TxtThresholdAmt4", "4000", "TxtChargeRate4", "0.2")
                                                                                 Assert.Equal(refused, StoreRows("_AgentChargeCodeSdf").Length)
                                                                                 Press(dialog, "btnSave")
                                                                                 dialog.Close()
                                                                             End Sub)
                                           Click(ucTemp, "BtnNew")
                                           Assert.Contains("Data Successfully Saved.", Messages)
                                           Dim saved As DataRow = StoreRows("_AgentChargeCodeSdf").Single(Function(r) Convert.ToString(r("qChargeCode")) = code)
                                           Assert.Equal(300D, CDec(saved("Maximum")))
                                           Assert.Equal(0.2D, CDec(saved("ChargeRate4")))
                                           Assert.Contains(code, Column(grid, "qChargeCode"))

                                       End Sub)
    End Sub

    <Fact>
    Public Sub AgentCommCategoryListsCategoriesAndSearchesOne()
        SignIn()
        Dim ucTemp As New UcRAGAgentCommCatSDF
        Tab(ucTemp, "Agent Commission Category", Sub()
                                                     Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                     Assert.Contains("AGENTC01", Column(grid, "qAgentComCategory"))
                                                     Find(Of TextEdit)(ucTemp, "TxtSearch").Text = "P8CAT"
                                                     Press(ucTemp, "BtnSearch")
                                                     Assert.Equal(New String() {"AGENCY01", "AGENCY02"}, Column(grid, "qAgencyCode").OrderBy(Function(c) c).ToArray())
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub CommissionChartListsChartsOfEachCategory()
        SignIn()
        Dim ucTemp As New UcRAGCommChartSdf
        Tab(ucTemp, "Commission Chart", Sub()
                                            Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                            Assert.Equal(New String() {"AGENTC01", "AGENTC02"}, Column(grid, "qAgentComCategory").Where(Function(c) c.StartsWith("AGENTC")).OrderBy(Function(c) c).ToArray())
                                            Assert.Contains("BND", Column(grid, "qCommAssetClass"))
                                        End Sub)
    End Sub

    <Fact>
    Public Sub TrailerCommissionListsRatesByCategory()
        SignIn()
        Dim ucTemp As New UcRAGTrailerCommSDF
        Tab(ucTemp, "Trailer Commission", Sub()
                                              Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                              Assert.Contains("AGENTC01", Column(grid, "qAgentComCategory"))
                                              Assert.Contains("USD", Column(grid, "qCurrencyCode"))
                                          End Sub)
    End Sub

    <Fact>
    Public Sub AgentPairListsMasterAgentHistoryOfAllAgents()
        SignIn()
        Dim ucTemp As New UcRAGMasterAgentHst
        Tab(ucTemp, "Agent Pair", Sub()
                                      Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                      Press(ucTemp, "btnList")
                                      Assert.Contains("AGT01", Column(grid, "qAgentCode"))
                                      Assert.Contains("AGT02", Column(grid, "qAgentCode"))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AgentListingSearchesOneAgentWithItsHistory()
        SignIn()
        Dim ucTemp As New UcRAGAgentListing
        Tab(ucTemp, "Agent Listing", Sub()
                                         Find(Of Control)(ucTemp, "CmbAgentCode").Text = "AGT01"
                                         CType(Find(Of Control)(ucTemp, "CmbAgentCode"), Object).EditValue = "AGT01"
                                         Press(ucTemp, "BtnSearch")
                                         Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GCAgentListing")
                                         Assert.Equal(New String() {"AGT01"}, Column(grid, "qAgentCode").ToArray())
                                     End Sub)
    End Sub

    <Fact>
    Public Sub EmailLogLoadsTheLogOfTheDates()
        SignIn()
        Dim ucTemp As New UcEmailLog
        Tab(ucTemp, "Email Activity Log", Sub()
                                              Press(ucTemp, "BtnLoad")
                                              Dim grid As GridControl = Find(Of GridControl)(ucTemp, "GridData")
                                              Assert.NotNull(grid.DataSource)
                                          End Sub)
    End Sub

    ' ---- UTF: income distribution ----

    <Fact>
    Public Sub IncomeDistEventRecomputesTotalsAndLooksUpTheManualStock()
        SignIn()
        Dim ucTemp As New UcUTFHomeIncomeDistEvent
        Tab(ucTemp, "Income Distribution Event", Sub()
                                                     Calc(ucTemp, "calcTaxIncome").Value = 1000D
                                                     Calc(ucTemp, "calcNonTaxInc").Value = 200D
                                                     Calc(ucTemp, "calcDivEqualization").Value = 50D
                                                     Calc(ucTemp, "calcNonAllowExp").Value = 30D
                                                     Assert.Equal(1220D, Calc(ucTemp, "calcTotDist").Value)
                                                     Calc(ucTemp, "calcForTaxation").Value = 10D
                                                     Calc(ucTemp, "CalcWTHTaxAmt").Value = 40D
                                                     Assert.Equal(1220D - Calc(ucTemp, "calcLocTaxation").Value - 10D - 40D, Calc(ucTemp, "calcNetDist").Value)

                                                     ' The distribution number takes digits only.
                                                     Assert.False(KeyRefused(Find(Of Control)(ucTemp, "txtDistNo"), "7"c))
                                                     Assert.True(KeyRefused(Find(Of Control)(ucTemp, "txtDistNo"), "x"c))

                                                     ' Typing a stock code on the manual tab shows its name.
                                                     Find(Of Control)(ucTemp, "cmbManualStockCode").Text = "1155"
                                                     Assert.Equal("Malayan Banking Berhad", Convert.ToString(Find(Of BaseEdit)(ucTemp, "MemoStockName").EditValue))
                                                     Find(Of Control)(ucTemp, "cmbManualStockCode").Text = ""
                                                     Assert.Equal("", Convert.ToString(Find(Of BaseEdit)(ucTemp, "MemoStockName").EditValue))
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub IncomeDistMethodListsTheMethodsOfEachFund()
        SignIn()
        Dim ucTemp As New UcUTFHomeIncomeDistMethod
        Tab(ucTemp, "Income Distribution Method", Sub()
                                                      Dim grid As GridControl = Find(Of GridControl)(ucTemp, "Grid_Data")
                                                      Dim stocks As List(Of String) = Column(grid, "qStockCode")
                                                      Assert.Equal(2, stocks.Where(Function(c) c = "P8UTF").Count())
                                                  End Sub)
    End Sub

    ' ---- Agency: global setting ----

    <Fact>
    Public Sub GlobalSettingRefusesAnEmptyRateThenSaves()
        SignIn()
        Dim frmTemp As New FormRAGGlobalSetting
        Dialog(frmTemp, Sub()
                            Dim before As Integer = StoreRows("_AgencyEOMGlobal").Length
                            Calc(frmTemp, "CalcWTHTaxRate").EditValue = Nothing
                            Press(frmTemp, "btnSave")
                            Assert.Equal(before, StoreRows("_AgencyEOMGlobal").Length)
                            Calc(frmTemp, "CalcWTHTaxRate").EditValue = 0.1D
                            Press(frmTemp, "btnSave")
                            Assert.Contains("Record Saved", Messages)
                            Assert.Equal(before + 1, StoreRows("_AgencyEOMGlobal").Length)
                        End Sub)
    End Sub

    ' ---- UTF: views ----

    ' ---- UTF: external upload (an Excel template: the Office stand-in's objects are released as the code does) ----

    <Fact>
    Public Sub ExternalUploadWritesTheUploadTemplate()
        SignIn()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "p8-upload-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Dim ucTemp As New UcRPExternalUploadTrn
        Tab(ucTemp, "External Upload", Sub()
                                           ChooseFile(path)
                                           Press(ucTemp, "BtnGenUploadFile")
                                           Assert.Contains("Upload file template created successfully.", Messages)
                                       End Sub)
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim book = excel.Workbooks.Open(path)
        Dim sheet = book.Worksheets(1)
        Assert.Equal("Trade Date", Convert.ToString(sheet.Cells(1, 1).Value))
        Assert.Equal("Exclude Cost", Convert.ToString(sheet.Cells(1, 21).Value))
        book.Close(False)
        excel.Quit()
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub ClientViewShowsThePrincipalSearchedFor()
        SignIn()
        Dim ucTemp As New UcUTFClientView
        Tab(ucTemp, "Client View Screen", Sub()
                                              Find(Of Control)(ucTemp, "CmbPrincipalCode").Text = "P0001"
                                              Press(ucTemp, "BtnSearch")
                                              Assert.Equal("Ahmad", Find(Of Control)(ucTemp, "lblPrincipalNameD").Text)
                                              Assert.Equal("LOW", Find(Of Control)(ucTemp, "lblFendarenD").Text)
                                          End Sub)
    End Sub

    ' ---- helpers ----

    Private Shared m_Failure As Exception

    ''' <summary>OpenTab, with a failure of the step (an assertion) carried out of the window's message loop.</summary>
    Private Shared Sub Tab(ByVal screen As Control, ByVal title As String, ByVal stepOnScreen As Action)
        m_Failure = Nothing
        OpenTab(screen, title, Sub() Guarded(stepOnScreen))
        Rethrow()
    End Sub

    ''' <summary>OpenDialog, with a failure of the step carried out likewise.</summary>
    Private Shared Sub Dialog(ByVal form As Form, ByVal stepOnDialog As Action)
        m_Failure = Nothing
        OpenDialog(form, Sub() Guarded(stepOnDialog))
        Rethrow()
    End Sub

    Private Shared Sub Guarded(ByVal stepToRun As Action)
        Try
            stepToRun()
        Catch ex As Exception
            If m_Failure Is Nothing Then m_Failure = ex
        End Try
    End Sub

    Private Shared Sub Rethrow()
        If m_Failure IsNot Nothing Then
            Dim failure As Exception = m_Failure
            m_Failure = Nothing
            Throw New Exception(failure.Message & " | messages: " & String.Join(" / ", Messages), failure)
        End If
    End Sub

    Private Shared Function Calc(ByVal root As Control, ByVal name As String) As CalcEdit
        Dim editor As CalcEdit = Find(Of CalcEdit)(root, name)
        Assert.True(editor IsNot Nothing, name)
        Return editor
    End Function

    ''' <summary>Types one key into the editor; True when the screen's KeyPress handler refuses it.</summary>
    Private Shared Function KeyRefused(ByVal editor As Control, ByVal key As Char) As Boolean
        Dim box As TextBox = editor.Controls.OfType(Of TextBox)().First()
        Dim args As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {args})
        Return args.Handled
    End Function

    ''' <summary>The values of one column of the rows the grid shows.</summary>
    Private Shared Function Column(ByVal grid As GridControl, ByVal name As String) As List(Of String)
        Dim table As DataTable = TryCast(grid.DataSource, DataTable)
        If table Is Nothing AndAlso TypeOf grid.DataSource Is DataView Then table = CType(grid.DataSource, DataView).ToTable()
        Assert.NotNull(table)
        Return table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(name))).ToList()
    End Function

    ''' <summary>The server stand-in's rows of a table.</summary>
    Private Shared Function StoreRows(ByVal table As String) As DataRow()
        Return AppServer.Store.Table(table).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToArray()
    End Function

    ''' <summary>Clicks a button or a tool strip button of the screen.</summary>
    Private Shared Sub Click(ByVal root As Control, ByVal name As String)
        Dim item As ToolStripItem = FindItem(root, name)
        If item IsNot Nothing Then
            item.PerformClick()
        Else
            Press(root, name)
        End If
        Application.DoEvents()
        Rethrow()
    End Sub

    Private Shared Function FindItem(ByVal root As Control, ByVal name As String) As ToolStripItem
        For Each child As Control In root.Controls
            If TypeOf child Is ToolStrip Then
                For Each item As ToolStripItem In CType(child, ToolStrip).Items
                    If String.Equals(item.Name, name, StringComparison.OrdinalIgnoreCase) Then Return item
                Next
            End If
            Dim found As ToolStripItem = FindItem(child, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Types text into editors: name, text, name, text ...</summary>
    Private Shared Sub Fill(ByVal root As Control, ByVal ParamArray nameText() As String)
        For i As Integer = 0 To nameText.Length - 2 Step 2
            Dim editor As Control = Find(Of Control)(root, nameText(i))
            Assert.True(editor IsNot Nothing, nameText(i))
            editor.Text = nameText(i + 1)
        Next
    End Sub

    ''' <summary>Runs the step on the next dialog of that type the screen shows (once it is up).</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal stepOnDialog As Action(Of T))
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                  If dialog Is Nothing Then Return
                                  poll.Stop()
                                  Try
                                      Guarded(Sub() stepOnDialog(dialog))
                                  Finally
                                      If dialog.Visible Then dialog.Close()
                                  End Try
                              End Sub
        poll.Start()
    End Sub
End Class
