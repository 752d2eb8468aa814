Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObreRo

' Screens that rest on the editors, the ribbon, the tabs and the wizard of the UI suite's stand-in, each
' opened as its ribbon handler opens it: the main window's ribbon opening a screen as a tab that is
' closed again, and the Portfolio Fund Group Wizard stepping through its pages.
Public Class EditorAndRibbonScreensTests

    ' ---- The main window: ribbon pages, a screen opened as a tab and closed ----

    <Fact>
    Public Sub TheRibbonShowsItsPagesAndOpensAScreenAsATabThatIsClosed()
        Dim main As FormOnePortFolioMain = MainWindowTests.StartMainWindow()
        Dim pages As New List(Of String)
        Dim opened As String = Nothing, keptOnNo As Boolean, closedOnYes As Boolean, homeKept As Boolean
        RunMainWindow(main, Sub()
                                Dim strip As MenuStrip = main.RibbonControl.Controls.OfType(Of MenuStrip)().Single()
                                pages.AddRange(strip.Items.OfType(Of ToolStripMenuItem)().Where(Function(i) TypeOf i.Tag Is DevExpress.XtraBars.Ribbon.RibbonPage).Select(Function(i) i.Text))
                                ' The user opens the PORTFOLIO page and chooses the holiday calendar.
                                Dim portfolio As ToolStripMenuItem = strip.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "PORTFOLIO")
                                MenuItemOf(portfolio.DropDownItems, "BtnRPSetSysHoliday").PerformClick()
                                Dim tabs = Find(Of DevExpress.XtraTab.XtraTabControl)(main.MdiChildren.Single(Function(f) f.Name = "FormRadarPortFolioMain"), "XtcPortFolio")
                                Dim page = tabs.SelectedTabPage
                                opened = page.Text & ":" & page.Controls(0).GetType().Name
                                ' Closing asks first: No keeps the tab, Yes closes it; the home tab is never closed.
                                Answers.Enqueue(DialogResult.No)
                                CloseTab(tabs, tabs.TabPages.IndexOf(page))
                                keptOnNo = tabs.TabPages.Contains(page)
                                Answers.Enqueue(DialogResult.Yes)
                                CloseTab(tabs, tabs.TabPages.IndexOf(page))
                                closedOnYes = Not tabs.TabPages.Contains(page) AndAlso page.IsDisposed
                                Answers.Enqueue(DialogResult.Yes)
                                CloseTab(tabs, 0)
                                homeKept = tabs.TabPages.Count = 1 AndAlso tabs.TabPages(0).Name = "RadarPortFolioHome"
                            End Sub)
        Assert.Contains("PORTFOLIO", pages)
        Assert.Contains("DERIVATIVE", pages)
        Assert.Contains("REPORT", pages)
        Assert.Equal("Holiday:UCHoliday", opened)
        Assert.True(keptOnNo, "the tab was closed although the user answered No")
        Assert.True(closedOnYes, "the tab stayed after the user answered Yes")
        Assert.True(homeKept, "the home tab was closed")
        Assert.Contains("Confirm to close this tab?", Messages)
    End Sub

    ' ---- A wizard: Portfolio Fund Group Wizard ----

    <Fact>
    Public Sub FundGroupWizardRefusesAnEmptyFundThenAssignsAGroupAndFinishes()
        SignIn()
        Dim oFormW As New FormFundGroupWizard
        Dim refusedOn As String = Nothing, listed As List(Of String) = Nothing, trail As New List(Of String)
        OpenDialog(oFormW, Sub()
                               Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(oFormW, "Wizard")
                               Find(Of ComboBoxEdit)(oFormW, "CmbMode").SelectedIndex = 0
                               ' Next with no fund chosen: the page's validation turns it away.
                               WizardButton(wizard, wizard.NextText).PerformClick()
                               refusedOn = wizard.SelectedPage.Name
                               ' The fund list is filled from the fund table, then FUND04 is picked.
                               Dim fund As LookUpEdit = Find(Of LookUpEdit)(oFormW, "CmbFund")
                               fund.PerformClick(fund.Properties.Buttons.Cast(Of Controls.EditorButton)().First(Function(b) b.Kind = Controls.ButtonPredefines.Ellipsis))
                               fund.ClosePopup()
                               listed = CType(fund.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(fund.Properties.ValueMember))).ToList()
                               fund.EditValue = "FUND04"
                               WizardButton(wizard, wizard.NextText).PerformClick()
                               trail.Add(wizard.SelectedPage.Name)
                               ' GRP02 is added to the fund's groups.
                               Dim groups As GridControl = Find(Of GridControl)(oFormW, "gcFundGrpList")
                               Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(groups.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                               view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).Single(Function(h) Convert.ToString(view.GetRowCellValue(h, "qFundGrpCode")) = "GRP02")
                               Press(oFormW, "btnFundAdd")
                               WizardButton(wizard, wizard.NextText).PerformClick()
                               trail.Add(wizard.SelectedPage.Name)
                               WizardButton(wizard, wizard.PreviousText).PerformClick()
                               trail.Add(wizard.SelectedPage.Name)
                               WizardButton(wizard, wizard.NextText).PerformClick()
                               trail.Add(wizard.SelectedPage.Name)
                               WizardButton(wizard, wizard.FinishText).PerformClick()
                           End Sub)
        Assert.Equal("PageMode", refusedOn)
        Assert.Contains("FUND01", listed)
        Assert.Contains("FUND04", listed)
        Assert.Equal({"PageFund", "PageComplete", "PageFund", "PageComplete"}, trail.ToArray())
        Assert.Contains("Portfolio Fund Group Changes Saved.", Messages)
        Assert.Contains(AppServer.Store.Table("aaAAAFundGrpAssignSdf").Select(), Function(r) Convert.ToString(r("qFundCode")) = "FUND04" AndAlso Convert.ToString(r("qFundGrpCode")) = "GRP02")
    End Sub

    ' ---- Helpers ----


    ''' <summary>Runs the main window while the step runs; the warning message it shows on Load is closed.</summary>
    Private Shared Sub RunMainWindow(ByVal main As FormOnePortFolioMain, ByVal stepOnMain As Action)
        Dim closeWarning As New Timer With {.Interval = 100}
        AddHandler closeWarning.Tick, Sub()
                                          For Each warning As FormWarningMessage In Application.OpenForms.OfType(Of FormWarningMessage)().ToArray()
                                              If warning.Visible Then warning.BtnOK.PerformClick()
                                          Next
                                      End Sub
        closeWarning.Start()
        ' Answers an earlier test queued for boxes that never came are not this window's.
        Answers.Clear()
        Try
            ' Closing the window afterwards asks to confirm the log-out: it is answered Yes.
            ' (also after a step that failed, which the window closed then reports)
            RunModal(main, Sub()
                               Try
                                   stepOnMain()
                               Finally
                                   Answers.Clear()
                                   For n As Integer = 1 To 3
                                       Answers.Enqueue(DialogResult.Yes)
                                   Next
                               End Try
                           End Sub)
        Finally
            StopDashboard(main)
            closeWarning.Stop()
            Answers.Clear()
        End Try
    End Sub

    ''' <summary>The user middle-clicks a tab's header (its close command).</summary>
    Private Shared Sub CloseTab(ByVal tabs As DevExpress.XtraTab.XtraTabControl, ByVal index As Integer)
        Dim header As System.Drawing.Rectangle = tabs.GetTabRect(index)
        Dim click As New MouseEventArgs(MouseButtons.Middle, 1, header.Left + header.Width \ 2, header.Top + header.Height \ 2, 0)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tabs, {click})
        Application.DoEvents()
    End Sub

End Class
