Imports DevExpress.XtraEditors
Imports FendarenControls
Imports ObreRo

''' <summary>Corporate event declarations and the income adjustment, through their screens.</summary>
Public Class JobsCorporateEventDeclarationAndIncomeAdjustmentTests

    ' Types text into a look-up editor and leaves it, as a user does (a value the list lacks goes to ProcessNewValue).
    Private Shared Sub TypeInto(ByVal editor As LookUpEdit, ByVal text As String)
        editor.Controls.OfType(Of ComboBox)().First().Text = text
        GetType(LookUpEditBase).GetMethod("CommitText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, Nothing)
    End Sub

    ' The rows of a table as text: the columns' values joined by spaces (numbers without trailing zeros).
    Private Shared Function Lines(ByVal table As DataTable, ByVal ParamArray columns() As String) As String()
        Return table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) If(TypeOf r(c) Is Decimal, CDec(r(c)).ToString("0.##", Globalization.CultureInfo.InvariantCulture), Convert.ToString(r(c)))))).ToArray()
    End Function

    ' PORTFOLIO > Equity > Corporate Event Declaration Screen: the corporate event codes are offered with their
    ' descriptions; a bonus issue saved is found by its ID in the look-up and opens again; the sample dividend
    ' EVD0001 opens, and its preview lists the holdings of the day before its ex-date and what each gets.
    <Fact>
    Public Sub CorporateEventDeclarationFindsTheSavedDeclarationAndOpensTheSampleDividend()
        SignIn()
        Dim uc As New UcRPCorpEvtDeclaration
        Dim remark As String = "J61C bonus " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim offered As String() = Nothing, savedDesc As String = Nothing, id As String = Nothing, found As String() = Nothing
        Dim reopened As String() = Nothing, sample As String() = Nothing, preview As String() = Nothing, held As String() = Nothing
        OpenTabCheckingLoad(uc, "Corporate Event Declaration Screen",
                            Sub()
                                Find(Of CheckEdit)(uc, "ChkNewEvt").Checked = True
                                Find(Of FendarenLookUpEdit)(uc, "CmbStock").SetMyValue("5347")
                                Dim tranCode = Find(Of FendarenLookUpEdit)(uc, "CmbTranCode")
                                TypeInto(tranCode, "S")
                                offered = Lines(CType(tranCode.Properties.DataSource, DataTable), "qTrnCode", "TrnDesc")
                                tranCode.EditValue = "SB"
                                Leave(tranCode)
                                savedDesc = Find(Of TextEdit)(uc, "txtTranDesc").Text
                                Find(Of TextEdit)(uc, "txtOldUnit").Text = "10"
                                Find(Of TextEdit)(uc, "txtNewBonusUnit1").Text = "1"
                                Find(Of TextEdit)(uc, "txtRatio").Text = "0.1"
                                Find(Of MemoEdit)(uc, "MemoEditRemarks").Text = remark
                                ' Saved; not generated now.
                                Answers.Enqueue(DialogResult.OK)
                                Answers.Enqueue(DialogResult.No)
                                Press(uc, "BtnCorpSave")
                                id = Convert.ToString(AppServer.Store.Table("BoEqtEvtDeclareTrn").Select().Single(Function(r) Convert.ToString(r("Remarks")) = remark)("qEvtDeclareID"))
                                ' Its ID typed into the look-up offers it; chosen, it opens.
                                Dim declareID = Find(Of FendarenLookUpEdit)(uc, "CmbEvtDeclareID")
                                TypeInto(declareID, id)
                                found = Lines(CType(declareID.Properties.DataSource, DataTable), "qEvtDeclareID", "StockName")
                                declareID.EditValue = id
                                Leave(declareID)
                                reopened = {tranCode.Text, Find(Of TextEdit)(uc, "txtTranDesc").Text, Find(Of FendarenLookUpEdit)(uc, "CmbStock").Text, Find(Of TextEdit)(uc, "txtRatio").Text}
                                declareID.SetMyValue("EVD0001")
                                Leave(declareID)
                                sample = {tranCode.Text, Find(Of TextEdit)(uc, "txtTranDesc").Text, Find(Of MemoEdit)(uc, "MemoEditRemarks").Text}
                                uc.XtraTabCorpEvt.SelectedTabPage = uc.XtraTabPageCorpEvtPreview
                                preview = Lines(CType(uc.GridControlCorp.DataSource, DataTable), "qFundCode", "PrevUFV", "TranUFV", "GrossProceed", "Tax", "NetProceed")
                                held = Lines(CType(uc.GridControlCurrent.DataSource, DataTable), "qFundCode", "UnitFaceValue", "CostSC")
                            End Sub)
        Assert.Contains("SB Bonus issue", offered)
        Assert.Contains("SM Merger entitlement", offered)
        Assert.DoesNotContain("SP Equity purchase", offered)
        Assert.Equal("Bonus issue", savedDesc)
        Assert.Equal({id & " Tenaga Nasional Berhad"}, found)
        Assert.Equal({"SB", "Bonus issue", "5347", "0.1"}, reopened)
        Assert.Equal({"DV", "Dividend", "Interim dividend"}, sample)
        ' 0.25 cents a unit on the 20,000 units XR2F01 held on 4 December 2026.
        Assert.Contains("XR2F01 20000 0 50 0 50", preview)
        Assert.Contains("FUND01 10000 93000", held)
        Assert.Contains("XR2F01 20000 188000", held)
        ' No warning: only the save's own messages.
        Assert.Equal({MYLanguage.Str_Record & " " & id & " " & MYLanguage.Str_HasBeenSucSaved, MYLanguage.Str_WishToGenCorpEvt}, Messages.ToArray())
    End Sub

    ' PORTFOLIO > Income Adjustment: the dividend J61CINC01 saved unchanged is refused; edited (its remarks) and saved, it is reversed and
    ' replaced by a new transaction holding the figures the screen sends, which the list of its trade date then
    ' shows in its place; J61CINC02 split at 200 of its 500 gross becomes two transactions, the part entered and
    ' the rest.
    <Fact>
    Public Sub IncomeAdjustmentSavesTheAdjustmentAndTheSplitAndListsThem()
        SignIn()
        Dim uc As New UcRPIncomeAdj
        Dim adjustedList As String() = Nothing, splitList As String() = Nothing
        OpenTabCheckingLoad(uc, "Income Adjustment Screen",
                            Sub()
                                Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(uc, "gcTranList")
                                Find(Of DateEdit)(uc, "dtpTranDate").DateTime = New Date(2026, 3, 4)
                                PickFromList(uc, "CmbProductType", "Equity", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                Press(uc, "btnSaveSett")
                                Press(uc, "btnSaveSett")
                                Find(Of TextEdit)(uc, "txtRemarks").Text = "Dividend of Maybank, adjusted"
                                Answers.Enqueue(DialogResult.Yes)
                                Press(uc, "btnSaveSett")
                                adjustedList = ListedIn(grid, "qEventTrxID").ToArray()
                                ' J61CINC02, now the first listed, split.
                                Press(uc, "btnSaveSett")
                                Press(uc, "btnSplit")
                                Dim gross = Find(Of TextEdit)(uc, "txtSCGrossProceed")
                                gross.Text = "200"
                                GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gross, {New System.ComponentModel.CancelEventArgs()})
                                Answers.Enqueue(DialogResult.Yes)
                                Press(uc, "btnSaveSett")
                                splitList = ListedIn(grid, "qEventTrxID").ToArray()
                            End Sub)
        Dim store As DataTable = AppServer.Store.Table("BoAAAPositionTrn")
        Dim figures = Function(id As String) {"SCGrossProceed", "SCNetProceed", "TranIncome", "TranExpenses", "qStockCode", "Remarks"}.Select(Function(c) Convert.ToString(store.Select("qEventTrxID = '" & id & "'").Single()(c))).ToArray()
        Dim reversed = Function(id As String) Convert.ToString(store.Select("qEventTrxID = '" & id & "'").Single()("ReversalFlag"))
        Dim adjusted As String = adjustedList.Single(Function(id) id <> "J61CINC02")
        Assert.Equal("Value Not Changed, kindly please amend the value before save. To change account date, please use reversal process.", Messages(0))
        Assert.Contains(MYLanguage.Str_TransactionAdjusted & adjusted, Messages)
        Assert.Equal({"500", "450", "500", "50", "1155", "Dividend of Maybank, adjusted"}, figures(adjusted))
        Assert.Equal("1", reversed("J61CINC01"))
        Dim parts As String() = splitList.Where(Function(id) id <> adjusted).ToArray()
        Assert.Contains(MYLanguage.Str_TransactionSplit & vbNewLine & vbTab & parts(0) & vbNewLine & vbTab & parts(1), Messages)
        Assert.Equal({"200", "180", "200", "20", "1155", "Second dividend of Maybank"}, figures(parts(0)))
        Assert.Equal({"300", "270", "300", "30", "1155", "Second dividend of Maybank"}, figures(parts(1)))
        Assert.Equal("1", reversed("J61CINC02"))
    End Sub

    ' PORTFOLIO > Income Adjustment: a USD dividend (rate 1.25) with no foreign net proceed stored and income purchased of 100
    ' opened for edit; its gross rate set to 5 on its holding of 20,000 recomputes the net (900, 720 in USD) and keeps the income
    ' purchased (80 in USD). Split, a holding above the 20,000 held is refused and the field goes back to it.
    <Fact>
    Public Sub IncomeAdjustmentRecomputesTheNetAtANewRateAndPutsBackARefusedHolding()
        SignIn()
        For Each name As String In {"BoAAAPositionTrn", "v_BoAAAPositionTrn"}
            Dim table As DataTable = AppServer.Store.Table(name)
            Dim row As DataRow = table.NewRow()
            row.ItemArray = table.Select("qEventTrxID = 'GRIDINC002'")(0).ItemArray
            row("qEventTrxID") = "J61CINC03" : row("TradeDate") = New Date(2026, 3, 9) : row("CummFV") = 20000
            If name = "BoAAAPositionTrn" Then row("TranProceed") = 0 : row("TranBuyCapital") = 80 : row("VAT") = 100
            table.Rows.Add(row)
        Next
        Dim uc As New UcRPIncomeAdj
        Dim figures As String() = Nothing, holding As String = Nothing
        Dim enter = Sub(name As String, text As String)
                        Dim editor = Find(Of TextEdit)(uc, name)
                        editor.Text = text
                        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, {New System.ComponentModel.CancelEventArgs()})
                    End Sub
        OpenTabCheckingLoad(uc, "Income Adjustment Screen",
                            Sub()
                                Find(Of DateEdit)(uc, "dtpTranDate").DateTime = New Date(2026, 3, 9)
                                PickFromList(uc, "CmbProductType", "Equity", DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
                                Press(uc, "btnSaveSett")
                                enter("txtGrossDividend", "5")
                                figures = {"txtSCGrossProceed", "txtSCNetProceed", "txtFCNetProceed", "txtSCIncPur", "txtFCIncPur"}.Select(Function(n) Find(Of TextEdit)(uc, n).Text).ToArray()
                                Press(uc, "btnSplit")
                                enter("txtCummFV", "30000")
                                holding = Find(Of TextEdit)(uc, "txtCummFV").Text
                            End Sub)
        Assert.Equal({"1000", "900", "720", "100", "80"}, figures)
        Assert.Equal({"Holding value must be between 0.01 and 20000"}, Messages.ToArray())
        Assert.Equal("20000", holding)
    End Sub

    ' The sample dividend EVD0001 opened as a cash dividend (SI): other charges typed on a holding's row of the
    ' preview are taken off its net proceed.
    <Fact>
    Public Sub CorporateEventDeclarationPreviewTakesOtherChargesOffTheNetProceed()
        SignIn()
        Dim uc As New UcRPCorpEvtDeclaration
        Dim row As DataRow = Nothing
        OpenTabCheckingLoad(uc, "Corporate Event Declaration Screen",
                            Sub()
                                Dim declareID = Find(Of FendarenLookUpEdit)(uc, "CmbEvtDeclareID")
                                declareID.SetMyValue("EVD0001")
                                Leave(declareID)
                                uc.XtraTabCorpEvt.SelectedTabPage = uc.XtraTabPageCorpEvtPreview
                                Dim tranCode = Find(Of FendarenLookUpEdit)(uc, "CmbTranCode")
                                TypeInto(tranCode, "S")
                                tranCode.EditValue = "SI"
                                uc.BandedGridViewAfCorp.SetRowCellValue(0, "OthCharges", 5D)
                                row = CType(uc.GridControlCorp.DataSource, DataTable).Rows(0)
                            End Sub)
        Assert.True(CDec(row("GrossProceed")) > 0)
        Assert.Equal(CDec(row("GrossProceed")) - 5D - CDec(row("Tax")), CDec(row("NetProceed")))
    End Sub
End Class
