Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObreRo

' The unit pricing and allocation dialogs joined to their callers (../shared/inventory/unreached.txt,
' section F), each opened from its calling screen as the ribbon handler opens that screen.
Public Class JoinedPricingScreensTests

    ' UNIT PRICING > Process Unit Pricing > Re-Open with no fund group: the dialog lists the funds
    ' closed on the pricing date; Re-Open with none ticked does nothing, a ticked fund is re-opened
    ' in the store and drops out of the list.
    <Fact>
    Public Sub ReOpenMultiFundListsTheClosedFundsOfTheDateAndReOpensTheTickedOne()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim listed As List(Of String) = Nothing, afterNone As List(Of String) = Nothing, listedAgain As List(Of String) = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                uc.cboPricingMode.SelectedIndex = 1
                                                uc.CmbFundGrp.EditValue = ""
                                                uc.DateEditPricingDate.DateTime = #2031-03-05#
                                                WhenShown(Of FormReOpenMultiFund)(Sub(dialog)
                                                                                      listed = Shown(dialog.GridView1, "qFundCode")
                                                                                      Dim before As Integer = Messages.Count
                                                                                      Press(dialog, "BtnReOpen")
                                                                                      afterNone = Messages.Skip(before).ToList()
                                                                                      dialog.GridView1.SetRowCellValue(listed.IndexOf("UPJR01"), "Select", True)
                                                                                      Answers.Enqueue(DialogResult.Yes)
                                                                                      Press(dialog, "BtnReOpen")
                                                                                      listedAgain = Shown(dialog.GridView1, "qFundCode")
                                                                                  End Sub)
                                                uc.btnReOpenUP.PerformClick()
                                            End Sub)
        Assert.True(listed IsNot Nothing, "The re-open dialog was not shown: " & String.Join(" | ", Messages))
        Assert.Equal({"UPJR01", "UPJR02"}, listed.ToArray())
        Assert.Empty(afterNone)
        Assert.Equal({"UPJR02"}, listedAgain.ToArray())
        Assert.Contains(Messages, Function(m) m.StartsWith("Confirm Re-Open?") AndAlso m.Contains("UPJR01") AndAlso Not m.Contains("UPJR02"))
        Assert.Equal("N", CStr(AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPJR01'")(0)("CloseFlag")))
        Assert.Equal("T", CStr(AppServer.Store.Table("BoAAAUPricingTrn").Select("qFundCode = 'UPJR02'")(0)("CloseFlag")))
    End Sub

    ' UNIT PRICING > Process Unit Pricing > Multi Class SDF, edited by base fund: Next with no fund is
    ' refused; the base fund's classes are listed (linked ones apart, other class types left out),
    ' a class is added and the linked one removed, and Finish saves the links to the store.
    <Fact>
    Public Sub MultiClassSdfLinksAClassToABaseFundAndDropsTheOldLink()
        SignIn()
        Dim uc As New UcRUPProcUnitPricing
        Dim refusedOn As String = Nothing, available As List(Of String) = Nothing, linked As List(Of String) = Nothing
        Dim linkedAfter As List(Of String) = Nothing, finishedOn As String = Nothing
        OpenTab(uc, "Process Unit Pricing", Sub()
                                                WhenShown(Of FormUnitPricingMultiClassSdf)(Sub(f)
                                                                                               WizardNext(f.Wizard)
                                                                                               f.cmbType.SelectedIndex = 0
                                                                                               f.CmbMode.SelectedIndex = 0
                                                                                               WizardNext(f.Wizard)
                                                                                               refusedOn = f.Wizard.SelectedPage.Name
                                                                                               f.CmbFund.EditValue = "UPJB01"
                                                                                               WizardNext(f.Wizard)
                                                                                               available = Shown(f.gvMultiClassFundList, "qFundCode")
                                                                                               linked = Shown(f.gvMultiClassFundListSelected, "qFundCode")
                                                                                               f.gvMultiClassFundList.FocusedRowHandle = available.IndexOf("UPJM02")
                                                                                               f.btnMCFundAdd.PerformClick()
                                                                                               f.gvMultiClassFundListSelected.FocusedRowHandle = Shown(f.gvMultiClassFundListSelected, "qFundCode").IndexOf("UPJM01")
                                                                                               f.btnMCFundRemove.PerformClick()
                                                                                               linkedAfter = Shown(f.gvMultiClassFundListSelected, "qFundCode")
                                                                                               WizardNext(f.Wizard)
                                                                                               finishedOn = f.Wizard.SelectedPage.Name
                                                                                               WizardNext(f.Wizard)
                                                                                           End Sub)
                                                uc.btnMultiClassSDF.PerformClick()
                                            End Sub)
        Assert.Equal("PageMode", refusedOn)
        Assert.Equal({"UPJM02"}, available.ToArray())
        Assert.Equal({"UPJM01"}, linked.ToArray())
        Assert.Equal({"UPJM02"}, linkedAfter.ToArray())
        Assert.Equal("PageComplete", finishedOn)
        Assert.Contains(MainMdl.MYLanguage.Str_MultiClassChanegsSaved, Messages)
        Dim links = AppServer.Store.Table("BoAAAUPricingMultiClassSdf").Select("BaseFundCode = 'UPJB01'").Select(Function(r) CStr(r("qFundCode"))).ToArray()
        Assert.Equal({"UPJM02"}, links)
    End Sub

    ''' <summary>The values of a column in the rows the view shows, in their order.</summary>
    Private Shared Function Shown(ByVal view As GridView, ByVal field As String) As List(Of String)
        Return Enumerable.Range(0, view.RowCount).Select(Function(h) Convert.ToString(view.GetRowCellValue(h, field))).ToList()
    End Function

    ''' <summary>Presses the wizard's Next (or Finish) button as shown.</summary>
    Private Shared Sub WizardNext(ByVal wizard As DevExpress.XtraWizard.WizardControl)
        Dim buttons = AllControls(wizard).OfType(Of Button)().Where(Function(b) b.Visible AndAlso (b.Text = wizard.NextText OrElse b.Text = wizard.FinishText))
        Assert.True(buttons.Any(), "no Next on " & wizard.SelectedPage.Name & ": " & String.Join(" | ", AllControls(wizard).OfType(Of Button)().Select(Function(b) b.Text & "/" & b.Visible)))
        buttons.First().PerformClick()
        Application.DoEvents()
    End Sub

End Class
