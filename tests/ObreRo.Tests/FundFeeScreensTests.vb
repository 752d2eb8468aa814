' Drives the fund fee setting form through four cases: adding a fee, editing a listed fee in
' place, building a formula in the formula designer, and deleting a listed fee with the Delete
' key. Each test signs in, builds the form with the arguments the ribbon handler uses, and works
' its controls inside the callback given to OpenDialog. What the asserts need is copied into
' locals, because the asserts run only after the dialog has closed. Results are checked in the
' grid's bound DataTable and in the store table BoAAAFeeAccrualSdf, which a save writes and which
' outlives the form.
Imports System.Reflection
Imports DevExpress.XtraEditors

' The fund fee screens opened by the ribbon, created as their handlers create them, against the
' application server stand-in.
Public Class FundFeeScreensTests

    <Fact>
    Public Sub FundFeeSettingAddsAFeeToTheFundsListAndSavesIt()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        ' The random six-character suffix keeps the new fee type apart from any fee type already
        ' in the shared store, so a repeated run never meets an earlier row.
        Dim feeType As String = "MG" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim before As Integer = 0, afterRefused As Integer = 0, afterAdd As DataTable = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(frmFundAccFee, "gcFee")
                                      ' The fund is chosen first because choosing it loads that
                                      ' fund's saved fees into gcFee; a count taken before it
                                      ' would not be the fund's list.
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFundCode").SetMyValue("FUND02")
                                      before = CType(grid.DataSource, DataTable).Rows.Count
                                      ' Without a fee type nothing is added.
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeCalcMethod").SetMyValue("P")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbBaseValue").SetMyValue("NAV")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbSettleCode").SetMyValue("SETTLE02")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbCycle").SetMyValue("1")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFrequency").SetMyValue("D")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbLeapYrMethod").SetMyValue("365")
                                      ' Every field except the fee type is set, so this press
                                      ' shows that the missing fee type alone stops the add.
                                      Press(frmFundAccFee, "btnAdd")
                                      afterRefused = CType(grid.DataSource, DataTable).Rows.Count
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeType").SetMyValue(feeType)
                                      Press(frmFundAccFee, "btnAdd")
                                      afterAdd = CType(grid.DataSource, DataTable)
                                      ' The Yes is queued before the save so that it answers the
                                      ' confirmation the save asks for.
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                  End Sub)
        Assert.True(before >= 1)
        Assert.Equal(before, afterRefused)
        Assert.Equal(before + 1, afterAdd.Rows.Count)
        ' Single throws when the filter matches no row or more than one, so this also proves the
        ' new fee was listed exactly once.
        Dim added As DataRow = afterAdd.Select("qFeeType = '" & feeType & "'").Single()
        Assert.Equal("NAV", CStr(added("BaseValue")))
        ' After the save the store must hold every fee the grid listed for FUND02. For example,
        ' two fees listed before the add make three in the grid and three stored rows.
        Dim saved As DataRow() = AppServer.Store.Table("BoAAAFeeAccrualSdf").Select("qFundCode = 'FUND02'")
        Assert.Equal(before + 1, saved.Length)
        ' Frequency was set to D among the entries, so finding it on the stored row shows the save
        ' carried the editor values and not only the key.
        Assert.Equal("D", CStr(saved.Single(Function(r) CStr(r("qFeeType")) = feeType)("Frequency")))
    End Sub

    <Fact>
    Public Sub FundFeeSettingEditsAListedFeeInPlaceOfAddingASecond()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        ' lockedFeeType starts as True, so Assert.False fails if the Enabled state is never read.
        Dim lockedFeeType As Boolean = True, listed As List(Of String) = Nothing, frequency As String = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(frmFundAccFee, "gcFee")
                                      Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFundCode")
                                      fund.SetMyValue("FUND03")
                                      ' Control names and their values alternate, so the loop
                                      ' steps by two and pairs entry(i) with entry(i + 1).
                                      Dim entry As String() = {"cmbFeeType", "CUSTD", "cmbFeeCalcMethod", "P", "cmbBaseValue", "NAV", "cmbSettleCode", "SETTLE01", "cmbCycle", "1", "cmbFrequency", "D", "cmbLeapYrMethod", "365"}
                                      For i As Integer = 0 To entry.Length - 2 Step 2
                                          Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, entry(i)).SetMyValue(entry(i + 1))
                                      Next
                                      ' The fee is added and saved first, so that a saved CUSTD
                                      ' fee exists to be listed again and taken up.
                                      Press(frmFundAccFee, "btnAdd")
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                      ' The saved fee is listed again and taken up for editing.
                                      fund.SetMyValue("FUND03")
                                      ' The edits below set no fee type, because that comes from
                                      ' the row taken up. Only frequency (D to M) and leap-year
                                      ' method (365 to 366) change.
                                      DoubleClickGrid(grid)
                                      lockedFeeType = Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeType").Enabled
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFeeCalcMethod").SetMyValue("P")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbCycle").SetMyValue("1")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFrequency").SetMyValue("M")
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbLeapYrMethod").SetMyValue("366")
                                      ' Pressing Add while a listed fee is taken up must replace
                                      ' that row; a second CUSTD row would make the Single two
                                      ' lines down throw.
                                      Press(frmFundAccFee, "btnAdd")
                                      listed = ListedIn(grid, "qFeeType")
                                      frequency = CStr(CType(grid.DataSource, DataTable).Select("qFeeType = 'CUSTD'").Single()("Frequency"))
                                  End Sub)
        ' The fee taken up for editing keeps its fee type locked and comes back once, changed.
        Assert.False(lockedFeeType)
        ' A single entry shows the add replaced the row rather than listing CUSTD twice.
        Assert.Equal({"CUSTD"}, listed.ToArray())
        Assert.Equal("M", frequency)
    End Sub

    ' The Formula button of a fee calculated by formula: the designer lists the server's parameters
    ' and functions and keeps no blank formula; a formula built from them comes back to the fee,
    ' which is saved with the parameters its formula uses.
    <Fact>
    Public Sub FundFeeFormulaIsBuiltInTheDesignerAndSavedWithItsParameters()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        ' The FX prefix and random suffix give this test its own fee type, so the Single on the
        ' stored rows finds only this run's fee.
        Dim feeType As String = "FX" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim params As String() = Nothing, functions As String() = Nothing, blankKeptOpen As Boolean = False, built As String = Nothing
        ' OnDoubleClick is protected on Control, so it is reached through reflection. The item is
        ' selected first so that the designer reads the item a user would have double-clicked.
        Dim doubleClick = Sub(list As ListBox, item As String)
                              list.SelectedItem = item
                              GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
                          End Sub
        OpenDialog(frmFundAccFee, Sub()
                                      frmFundAccFee.cmbFundCode.SetMyValue("FUND01")
                                      frmFundAccFee.cmbFeeType.SetMyValue(feeType)
                                      frmFundAccFee.cmbFeeCalcMethod.SetMyValue("F")
                                      frmFundAccFee.cmbCycle.SetMyValue("1")
                                      frmFundAccFee.cmbFrequency.SetMyValue("D")
                                      frmFundAccFee.cmbLeapYrMethod.SetMyValue("365")
                                      ' The handler is registered before btnFormula is pressed,
                                      ' because the designer is shown from that press and the
                                      ' handler must already be waiting to work it.
                                      WhenShown(Of ObreRo.FormAccEngineFormulaDesigner)(
                                          Sub(d)
                                              params = d.ListParam.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
                                              functions = d.ListFunction.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
                                              ' The first save comes with an empty formula; the
                                              ' designer still being visible afterwards is how the
                                              ' refused blank formula shows.
                                              Press(d, "BtnSave")
                                              blankKeptOpen = d.Visible
                                              ' The expected text traces the insertions. The
                                              ' function adds "dbo.Min(", then @GAV and @NAV
                                              ' follow at the caret, and SelectedText places
                                              ' "*0.01,500)" at the caret, giving
                                              ' "dbo.Min(@GAV@NAV*0.01,500)".
                                              doubleClick(d.ListFunction, "dbo.Min(num1,num2)")
                                              doubleClick(d.ListParam, "@GAV")
                                              doubleClick(d.ListParam, "@NAV")
                                              d.mmFormula.SelectedText = "*0.01,500)"
                                              built = d.mmFormula.Text
                                              ' The gross value taken out again: only the net value stays a field of the formula.
                                              d.mmFormula.Text = built.Replace("@GAV", "")
                                              Press(d, "BtnSave")
                                          End Sub)
                                      ' This press shows the designer, whose registered handler
                                      ' runs the steps above; Add and Save run only once the
                                      ' designer has closed with its formula.
                                      Press(frmFundAccFee, "btnFormula")
                                      Press(frmFundAccFee, "btnAdd")
                                      Answers.Enqueue(DialogResult.Yes)
                                      Press(frmFundAccFee, "btnSave")
                                  End Sub)
        ' The expected order is the one the designer's parameter list offers: NAV before GAV.
        Assert.Equal({"@NAV", "@GAV"}, params)
        Assert.Equal({"dbo.Min(num1,num2)"}, functions)
        Assert.True(blankKeptOpen)
        Assert.Equal("dbo.Min(@GAV@NAV*0.01,500)", built)
        Dim saved As DataRow = AppServer.Store.Table("BoAAAFeeAccrualSdf").Select("qFeeType = '" & feeType & "'").Single()
        ' The stored formula is the edited text, not the built one. FormulaField holds only @NAV
        ' because @GAV was taken out before the save.
        Assert.Equal("dbo.Min(@NAV*0.01,500)", CStr(saved("Formula")))
        Assert.Equal("@NAV", CStr(saved("FormulaField")))
        Assert.Equal("F", CStr(saved("FeeCalcMethod")))
    End Sub

    ' PORTFOLIO > Fund Fee Setting: a fee of the fund's list deleted with the Delete key leaves the list,
    ' and the fee type's list still loads.
    <Fact>
    Public Sub FundFeeSettingListsTheFeeTypesAfterAFeeIsDeleted()
        SignIn()
        Dim frmFundAccFee As New ObreRo.FormFundAccrualFee("", False)
        ' left starts at -1, so a count that is never taken cannot match the expected one.
        Dim left As Integer = -1, offered As DataTable = Nothing
        OpenDialog(frmFundAccFee, Sub()
                                      Find(Of FendarenControls.FendarenLookUpEdit)(frmFundAccFee, "cmbFundCode").SetMyValue("FUND02")
                                      Dim view = ViewOf(frmFundAccFee, "gcFee")
                                      view.FocusedRowHandle = 0
                                      ' The key event goes to the first DataGridView hosted inside
                                      ' the grid control, which is where the rows are shown.
                                      Dim table As DataGridView = view.GridControl.Controls.OfType(Of DataGridView)().First()
                                      ' OnKeyUp is protected, so reflection raises it with the
                                      ' Delete key, as a released key would.
                                      GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(table, {New KeyEventArgs(Keys.Delete)})
                                      left = ListedIn(view.GridControl, "qFeeType").Count
                                      ' The fee-type list is opened after the delete, and its
                                      ' DataSource read, to show it still loads once a row has
                                      ' left the grid.
                                      PickFromList(frmFundAccFee, "cmbFeeType", Nothing)
                                      offered = TryCast(Find(Of LookUpEdit)(frmFundAccFee, "cmbFeeType").Properties.DataSource, DataTable)
                                  End Sub)
        ' No save follows the delete, so the store still holds every FUND02 fee, and the grid must
        ' list one fewer. For example, three stored fees leave two listed.
        Assert.Equal(AppServer.Store.Table("BoAAAFeeAccrualSdf").Select("qFundCode = 'FUND02'").Length - 1, left)
        ' Empty Messages means neither the delete nor loading the fee types raised a message box.
        Assert.Empty(Messages)
        Assert.NotNull(offered)
        Assert.NotEmpty(offered.Rows)
    End Sub

End Class
