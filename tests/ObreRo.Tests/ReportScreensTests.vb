' The report screens of the ribbon (report previews opened by report id, the report wizard's tools,
' the user status report and the report designer), created as their handlers create them, against
' the application server stand-in.
Public Class ReportScreensTests

    ''' <summary>What the preview buttons' handlers do: the report id, then SetParameter (which shows the
    ''' parameter dialog), then the preview docked in a window of its own; the step fills the dialog.</summary>
    Private Shared Function RunPreview(ByVal rptId As String, ByVal fillParameters As Action(Of ObreRo.FormRRAutoParam), ByVal thenOnPreview As Action(Of ObreRo.UCRRReportPreview)) As ObreRo.UCRRReportPreview
        ' The control is created outside the dialog step so it can be returned even when the
        ' parameters are cancelled. In that case it is never added to the window, and the cancel
        ' test reads its Parent as Nothing.
        Dim uc As New ObreRo.UCRRReportPreview
        Dim window As New Form
        ' The preview is docked in the window only after SetParameter returns, so everything the
        ' caller checks happens while this dialog is open.
        OpenDialog(window, Sub()
                               ' The parameter step is registered before SetParameter, the call
                               ' that shows the parameter dialog. With no step (the unknown-report
                               ' case), no dialog handling is set up at all.
                               If fillParameters IsNot Nothing Then WhenShown(Of ObreRo.FormRRAutoParam)(fillParameters)
                               Try
                                   uc.SetRptID = rptId
                                   uc.SetParameter(Nothing, Nothing, False)
                               Catch ex As Exception
                                   ' A cancelled parameter dialog reaches this point as an
                                   ' exception whose message is exactly "CANCEL". Returning here
                                   ' skips the docking below, so nothing is shown. Any other
                                   ' exception is rethrown and fails the test.
                                   If ex.Message = "CANCEL" Then Return
                                   Throw
                               End Try
                               uc.Dock = DockStyle.Fill
                               uc.Visible = True
                               window.Controls.Add(uc)
                               ' Runs only once the preview sits in the window, so reading the
                               ' viewer's report or clicking its toolbar sees the filled preview.
                               If thenOnPreview IsNot Nothing Then thenOnPreview(uc)
                           End Sub)
        Return uc
    End Function

    Private Shared Function ReportShown(ByVal uc As ObreRo.UCRRReportPreview) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Takes the first descendant named "CRViewer" and reads its ReportSource late-bound
        ' through Object. When no report was set this yields Nothing, which both the cancel case
        ' and the unknown-report case rely on. If no control has that name, First throws.
        Return CType(CType(AllControls(uc).First(Function(c) c.Name = "CRViewer"), Object).ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
    End Function

    ' EQUITY > Print All By Manager, SBL > SBL Transaction Listing and UNIT PRICING > U.P. Publish
    ' Detail: each button's report id finds its wizard record, whose parameters the dialog asks for;
    ' the values entered go to the report shown, its layout the one in the program's report folder.
    <Theory>
    <InlineData("crRSBrokerConfirmationAllTran_ByManager", "@DateTo", "@ManagerCode", "MANAGE01")>
    <InlineData("CrBoAAAPositionTrn(SBL)", "@DateTo", "@FundCode", "FUND02")>
    <InlineData("crUPPublishPriceDetail", "@PriceDate", "@FundCode", "FUND01")>
    Public Sub PreviewButtonShowsItsReportWithTheParametersEntered(ByVal rptId As String, ByVal dateParam As String, ByVal textParam As String, ByVal textValue As String)
        SignIn()
        Dim dialogTitle As String = Nothing
        Dim shown As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' The dialog's title is copied inside the step, before OK closes the dialog.
        RunPreview(rptId, Sub(f)
                              dialogTitle = f.Text
                              ' The dialog's editors are found by the parameter names themselves,
                              ' "@" included; the date editor and the text editor are looked up
                              ' with different editor types.
                              Find(Of DevExpress.XtraEditors.DateEdit)(f, dateParam).DateTime = New Date(2026, 10, 30)
                              Find(Of DevExpress.XtraEditors.BaseEdit)(f, textParam).EditValue = textValue
                              Press(f, "btnOK")
                          End Sub, Sub(uc) shown = ReportShown(uc))
        Assert.Empty(Messages)
        ' The expected title is the RepDesc of the first wizard record whose qRepID equals the
        ' report id. The id is placed inside quotes in the Select filter, so a parenthesised id
        ' such as the SBL one still matches as text.
        Assert.Equal(CStr(AppServer.Store.Table("aaAAARepWizSdf").Select("qRepID = '" & rptId & "'")(0)("RepDesc")), dialogTitle)
        ' The layout path is relative: the "Report/" folder, then the report id, then ".rpt".
        Assert.Equal("Report/" & rptId & ".rpt", shown.FilePath)
        ' Only the first current value of each parameter is read, cast to a discrete value, then
        ' compared as a date and as a string.
        Assert.Equal(New Date(2026, 10, 30), CDate(CType(shown.ParameterFields(dateParam).CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value))
        Assert.Equal(textValue, CStr(CType(shown.ParameterFields(textParam).CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value))
    End Sub

    ' Closing the parameter dialog instead of OK cancels: no report is shown. A report id with no
    ' wizard record says so and shows nothing either.
    <Fact>
    Public Sub PreviewShowsNothingWhenTheParametersAreCancelledOrTheReportIsUnknown()
        SignIn()
        ' Closing the dialog instead of pressing OK is what makes SetParameter end with the
        ' "CANCEL" exception.
        Dim cancelled = RunPreview("crUPPublishPriceDetail", Sub(f) f.Close(), Nothing)
        Assert.Empty(Messages)
        ' A parent of Nothing proves the early return in RunPreview skipped window.Controls.Add.
        Assert.Null(cancelled.Parent)
        Assert.Null(ReportShown(cancelled))
        ' Messages is still empty after the cancelled run, so the single message counted next
        ' belongs to the unknown id alone.
        Dim unknown = RunPreview("crNoSuchReport", Nothing, Nothing)
        Assert.Single(Messages)
        Assert.Null(ReportShown(unknown))
    End Sub

    ' The preview's e-mail button: the dialog starts with the report's description as subject,
    ' refuses to send with no recipient, then mails the report as a PDF through Outlook.
    <Fact>
    Public Sub PreviewMailsTheReportAsPdfToTheRecipient()
        SignIn()
        ' The outbox folder is listed before and after the send. Only files that appear in between
        ' count as this test's mail.
        Dim outbox As String = Microsoft.Office.Interop.Outlook.MailItem.OutboxFolder
        ' If the folder does not exist yet, the snapshot starts empty; the later GetFiles call
        ' needs the folder to exist by then.
        Dim before As New HashSet(Of String)(If(IO.Directory.Exists(outbox), IO.Directory.GetFiles(outbox), {}))
        Dim subject As String = Nothing, refused As New List(Of String)
        ' OK is pressed with the parameters left as the dialog fills them.
        RunPreview("crUPPublishPriceDetail", Sub(f) Press(f, "btnOK"),
                   Sub(uc)
                       ' The mail dialog's step is registered before btnEmail is clicked, so it
                       ' runs against the dialog that the click opens.
                       WhenShown(Of ObreRo.FormReportEmailDetails)(Sub(m)
                                                                      subject = Find(Of DevExpress.XtraEditors.TextEdit)(m, "TxtSubject").Text
                                                                      ' The first send has no recipient, and the messages
                                                                      ' it shows are copied aside. The assertion below
                                                                      ' expects exactly one refusal and nothing from
                                                                      ' earlier steps.
                                                                      Press(m, "BtnSend")
                                                                      refused.AddRange(Messages)
                                                                      Find(Of DevExpress.XtraEditors.TextEdit)(m, "TxtTo").Text = "fund.ops@example.com"
                                                                      Find(Of DevExpress.XtraEditors.TextEdit)(m, "TxtSubject").Text = "UP publish 30 Oct"
                                                                      Press(m, "BtnSend")
                                                                  End Sub)
                       ' btnEmail is a ToolStripItem, not a Control, so it is reached through the
                       ' items of every ToolStrip under the preview.
                       AllControls(uc).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Name = "btnEmail").PerformClick()
                   End Sub)
        Assert.Equal("Unit Pricing Publish Detail", subject)
        Assert.Equal({"Please enter the recipient."}, refused.ToArray())
        ' Files present before the test are excluded, and exactly one new file must remain.
        Dim sent = IO.Directory.GetFiles(outbox).Where(Function(p) Not before.Contains(p)).ToArray()
        Assert.Single(sent)
        Dim mail As String = IO.File.ReadAllText(sent(0))
        Assert.Contains("To: fund.ops@example.com", mail)
        ' The expected subject is built the same way as a UTF-8 Base64 encoded-word, so the typed
        ' subject is compared without decoding the mail.
        Assert.Contains("Subject: =?utf-8?B?" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("UP publish 30 Oct")) & "?=", mail)
        ' the attachment: the report as a PDF ("%PDF-" in base64)
        Assert.Contains("filename=""crUPPublishPriceDetail.pdf""", mail)
        Assert.Contains("JVBERi0", mail)
    End Sub

    ' REPORT > DX Report Designer: the designer window opens on a new blank report.
    <Fact>
    Public Sub DxReportDesignerOpensOnANewBlankReport()
        SignIn()
        Dim fmTemp As New ObreRo.FormRRDxReportDesigner()
        Dim title As String = Nothing
        ' The title is read inside the step, while the designer window is still open.
        OpenDialog(fmTemp, Sub() title = fmTemp.Text)
        Assert.Empty(Messages)
        Assert.Equal("Report Designer", title)
        Assert.NotNull(fmTemp.DesignPanel.Report)
        ' The panel's report must exist and be in the Opened state straight after the window
        ' opens, before the test touches it.
        Assert.Equal(DevExpress.XtraReports.UserDesigner.ReportState.Opened, fmTemp.DesignPanel.ReportState)
    End Sub

    ''' <summary>The rows of the print preview window the step opened (closed after reading).</summary>
    Private Shared Function PreviewRows() As List(Of String)
        ' Picks the most recently listed visible form titled "Print Preview". If there is none,
        ' Last throws.
        Dim preview As Form = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Text = "Print Preview" AndAlso f.Visible)
        ' Each grid row becomes its cells joined by "|". Convert.ToString turns Nothing and DBNull
        ' into empty strings, so empty cells show as "||".
        Dim rows = AllControls(preview).OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))).ToList()
        ' Closing the preview after reading matters: the next call would otherwise find this same
        ' window again, since it is still visible and titled "Print Preview".
        preview.Close()
        Return rows
    End Function

    ' PORTFOLIO > User Status Report: the type chosen lists its users (name joined, last login in SQL
    ' Server's style 22) in a print preview; with no type chosen nothing is previewed.
    <Fact>
    Public Sub UserStatusReportPreviewsTheUsersOfTheTypeChosen()
        SignIn()
        Dim frm As New ObreRo.FormUserStatusReport
        Dim locked As List(Of String) = Nothing, active As List(Of String) = Nothing, previewsBefore As Integer = 0, previewsNoType As Integer = 0
        OpenDialog(frm, Sub()
                            ' The number of open preview windows is counted around a press with no
                            ' type chosen. Equal counts mean that press opened nothing.
                            previewsBefore = Application.OpenForms.Cast(Of Form)().Count(Function(f) f.Text = "Print Preview")
                            Press(frm, "BtnPrintPreview")
                            previewsNoType = Application.OpenForms.Cast(Of Form)().Count(Function(f) f.Text = "Print Preview")
                            ' Index 2 gives the locked-user list and index 0 the active-user list,
                            ' as the assertions below expect.
                            Find(Of DevExpress.XtraEditors.ComboBoxEdit)(frm, "CmbReportTypes").SelectedIndex = 2
                            Press(frm, "BtnPrintPreview")
                            locked = PreviewRows()
                            Find(Of DevExpress.XtraEditors.ComboBoxEdit)(frm, "CmbReportTypes").SelectedIndex = 0
                            Press(frm, "BtnPrintPreview")
                            active = PreviewRows()
                        End Sub)
        Assert.Empty(Messages)
        Assert.Equal(previewsBefore, previewsNoType)
        Assert.Contains("lockeduser|Locked User|0123456789|12/01/26 09:00:00 AM|12/01/2026", locked)
        ' The first row's first cell holds the report's title rather than a user, so the title is
        ' part of the grid's rows.
        Assert.Equal("Locked Users Report", locked(0).Split("|"c)(0))
        Assert.DoesNotContain(locked, Function(r) r.StartsWith("admin|"))
        ' (the last login of a user who signed in during the run is that moment's)
        Assert.Contains("lockeduser|Locked User|0123456789|12/01/26 09:00:00 AM|12/01/2026", active)
        ' The admin row's login time changes from run to run, so only its leading cells and its
        ' last column are fixed.
        Assert.Contains(active, Function(r) r.StartsWith("admin|System Administrator|0123456789|") AndAlso r.EndsWith("|12/01/2026"))
        Assert.DoesNotContain(active, Function(r) r.StartsWith("inactiveuser|"))
    End Sub

    ''' <summary>Lets the window run until the condition holds (an asynchronous call's answer), at most 10 s.</summary>
    Friend Shared Sub WaitUntil(ByVal condition As Func(Of Boolean))
        ' The deadline is ten seconds. On timeout the method simply returns, and it is the
        ' caller's next assertion that fails.
        Dim deadline As Date = Date.Now.AddSeconds(10)
        ' The condition is tested first, so a condition that already holds returns at once without
        ' pumping messages.
        While Not condition() AndAlso Date.Now < deadline
            ' DoEvents lets queued window messages run while waiting. The 50 ms sleep keeps the
            ' loop from spinning, so it polls about 200 times at most.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function Linked(ByVal report As String) As String()
        ' Sorting the procedure names lets callers compare the whole array without depending on
        ' the order the rows were stored in.
        Return AppServer.Store.Table("aaAAARptDataDependencyList").Select("qRptName = '" & report & "'").Select(Function(r) CStr(r("sp_Name"))).OrderBy(Function(x) x).ToArray()
    End Function

    ' REPORT > Report Data Dependency Track: a report's procedures are recorded one by one, listed
    ' when the report is chosen again, and one removed; the list then shows the other only.
    <Fact>
    Public Sub DependencyTrackRecordsListsAndRemovesTheProceduresOfAReport()
        SignIn()
        ' The report name takes six GUID characters, so rows from other runs in the shared store
        ' never match this test's Linked query.
        Dim report As String = "crDep" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim frmMgr As New ObreRo.FormRRRptDependencyCheck
        Dim listedBoth As List(Of String) = Nothing, listedOne As List(Of String) = Nothing, chosenOne As List(Of String) = Nothing
        OpenDialog(frmMgr, Sub()
                               Dim cmbRpt = Find(Of FendarenControls.FendarenLookUpEdit)(frmMgr, "cmbRpt")
                               Dim cmbSP = Find(Of FendarenControls.FendarenLookUpEdit)(frmMgr, "cmbSP")
                               Dim grd = Find(Of DevExpress.XtraGrid.GridControl)(frmMgr, "grd")
                               ' For each procedure the report is chosen again before the
                               ' procedure. The loop then waits until the store holds that link
                               ' before going on, so the second save never overlaps the first.
                               For Each sp As String In {"spRptHolding", "spRptCashFlow"}
                                   cmbRpt.SetMyValue(report)
                                   cmbSP.SetMyValue(sp)
                                   Press(frmMgr, "btnSave")
                                   WaitUntil(Function() Linked(report).Contains(sp))
                               Next
                               ' The report goes through Nothing before being set again, so the
                               ' choice changes even though the value is the same one, and the
                               ' grid is filled afresh.
                               cmbRpt.SetMyValue(Nothing)
                               cmbRpt.SetMyValue(report)
                               listedBoth = ListedIn(grd, "sp_Name")
                               ' Choosing a procedure narrows the grid to that one link, which is
                               ' the row the delete then removes.
                               cmbSP.SetMyValue("spRptHolding")
                               chosenOne = ListedIn(grd, "sp_Name")
                               Press(frmMgr, "btnDelete")
                               ' The delete finishes asynchronously, so the test waits until the
                               ' store no longer holds that link before reloading the list.
                               WaitUntil(Function() Not Linked(report).Contains("spRptHolding"))
                               cmbRpt.SetMyValue(Nothing)
                               cmbRpt.SetMyValue(report)
                               listedOne = ListedIn(grd, "sp_Name")
                           End Sub)
        Assert.Equal(3, Messages.Count)
        ' The grid's order is not fixed, so it is sorted before comparing.
        Assert.Equal({"spRptCashFlow", "spRptHolding"}, listedBoth.OrderBy(Function(x) x).ToArray())
        Assert.Equal({"spRptHolding"}, chosenOne.ToArray())
        Assert.Equal({"spRptCashFlow"}, listedOne.ToArray())
        ' The store must agree with the final list: only the cash-flow procedure stays linked.
        Assert.Equal({"spRptCashFlow"}, Linked(report))
    End Sub

    ' REPORT > Report Wizard: an Excel report typed under a new id is recorded with the file picked
    ' (copied into the report folder); saving it without a description is refused.
    <Fact>
    Public Sub ReportWizardRecordsANewExcelReportUnderTheIdTyped()
        SignIn()
        ' A fresh id keeps the new wizard record and the copied file apart from those of other
        ' runs.
        Dim rptId As String = "xlWiz" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim picked As String = IO.Path.Combine(IO.Path.GetTempPath(), rptId & ".xlsx")
        ' An empty file is enough, because only its name and its copy into the report folder are
        ' checked.
        IO.File.WriteAllText(picked, "")
        Dim FormUser As New ObreRo.FormRRURWizard
        Dim refused As New List(Of String), storedEarly As Integer = -1
        OpenDialog(FormUser, Sub()
                                 Find(Of DevExpress.XtraEditors.RadioGroup)(FormUser, "RGRptType").EditValue = "EX"
                                 Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(FormUser, "WizUR")
                                 ' The Next button is found as the visible Button whose text is
                                 ' the wizard's NextText.
                                 AllControls(wizard).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text = wizard.NextText).PerformClick()
                                 Dim page = Find(Of ObreRo.UCRRWizard)(FormUser, "UCRRWizard")
                                 Dim cmbRptID = Find(Of FendarenControls.FendarenLookUpEdit)(page, "CmbRptID")
                                 ' The id is typed with the box focused, and focus then moves to
                                 ' the description. The Yes is queued before that move, ready for
                                 ' the question the move brings up.
                                 cmbRptID.Focus()
                                 cmbRptID.Text = rptId
                                 Answers.Enqueue(DialogResult.Yes)
                                 Find(Of Control)(page, "TxtEditReportDes").Focus()
                                 ' DoEvents lets the focus change and its handlers run before the
                                 ' file is chosen.
                                 Application.DoEvents()
                                 ' The file is set up to be chosen before the path editor's first
                                 ' button is pressed, which is the press that asks for it.
                                 ChooseFile(picked)
                                 Dim pathEdit = Find(Of DevExpress.XtraEditors.ButtonEdit)(page, "BtnEditReportPath")
                                 pathEdit.PerformClick(pathEdit.Properties.Buttons(0))
                                 Find(Of DevExpress.XtraEditors.TextEdit)(page, "TxtEditReportDes").Text = ""
                                 ' Messages counted before the save let only the messages of this
                                 ' one save count as the refusal.
                                 Dim shownBefore As Integer = Messages.Count
                                 Press(page, "BtnSave")
                                 refused.AddRange(Messages.Skip(shownBefore))
                                 ' storedEarly starts at -1, so a step that never reached this
                                 ' line is told apart from a refused save, which leaves 0 records.
                                 storedEarly = AppServer.Store.Table("aaAAARepWizSdf").Select("qRepID = '" & rptId & "'").Length
                                 Find(Of DevExpress.XtraEditors.TextEdit)(page, "TxtEditReportDes").Text = "Wizard Excel Report"
                                 Press(page, "BtnSave")
                             End Sub)
        Assert.Single(refused)
        Assert.Equal(0, storedEarly)
        Dim saved = AppServer.Store.Table("aaAAARepWizSdf").Select("qRepID = '" & rptId & "'")
        Assert.Single(saved)
        Assert.Equal("Wizard Excel Report", CStr(saved(0)("RepDesc")))
        ' RptPath keeps only the file name, not the temporary folder it was picked from.
        Assert.Equal(rptId & ".xlsx", CStr(saved(0)("RptPath")))
        Assert.Equal("admin", CStr(saved(0)("KeyInBy")))
        ' The setting's value is joined directly to the file name, so the folder must already end
        ' with a separator for this path to match.
        Assert.True(IO.File.Exists(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & rptId & ".xlsx"))
    End Sub

    Private Shared Function SavedUserReport(ByVal column As String) As String
        ' Reads one column of the UDR_SBL_PARCELS template row. Convert.ToString turns DBNull into
        ' "", which the wait on ViewerList below relies on.
        Return Convert.ToString(AppServer.Store.Table("aaAAARptWizardTemplateSave").Select("vaRptName = 'UDR_SBL_PARCELS'")(0)(column))
    End Function

    ' REPORT > Report Wizard, user report: a saved report chosen again shows its title, type, source
    ' and chosen fields; a save declined stores nothing; saved with a new title it is stored with the
    ' query built on its fields and reads back; Set Security lists the users, and the editors and
    ' viewers ticked are stored and shown ticked when it opens again. A report type chosen offers its
    ' tables for a new report.
    <Fact>
    Public Sub ReportWizardSavesAUserReportAndItsSecuritySetting()
        SignIn()
        Dim FormUser As New ObreRo.FormRRURWizard
        Dim restored As String = Nothing, titleAfterNo As String = Nothing, readBack As String = Nothing
        Dim users As List(Of String) = Nothing, tickedAgain As String = Nothing, tables As String = Nothing
        OpenDialog(FormUser, Sub()
                                 Find(Of DevExpress.XtraEditors.RadioGroup)(FormUser, "RGRptType").EditValue = "UR"
                                 Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(FormUser, "WizUR")
                                 AllControls(wizard).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text = wizard.NextText).PerformClick()
                                 Dim page = Find(Of ObreRo.UCRRReportWiz)(FormUser, "UcrrReportWiz")
                                 Dim cmbRptName = Find(Of FendarenControls.FendarenLookUpEdit)(page, "cmbRptName")
                                 Dim txtDesc = Find(Of DevExpress.XtraEditors.TextEdit)(page, "txtDesc")
                                 Dim listNew = Find(Of ListBox)(page, "ListNew")
                                 ' The look-up's list is opened with "..." and closed before the
                                 ' value is set, so the look-up has its rows when the report is
                                 ' chosen.
                                 Dim chooseReport = Sub()
                                                        cmbRptName.PerformClick(cmbRptName.Properties.Buttons.Cast(Of DevExpress.XtraEditors.Controls.EditorButton)().First(Function(b) b.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
                                                        cmbRptName.ClosePopup()
                                                        cmbRptName.EditValue = "UDR_SBL_PARCELS"
                                                    End Sub
                                 chooseReport()
                                 ' The fields are joined as desc|type|table|fields. The expected
                                 ' type part is empty, as the assertion shows.
                                 restored = txtDesc.Text & "|" & CStr(Find(Of FendarenControls.FendarenLookUpEdit)(page, "cmbRptType").EditValue) & "|" & CStr(Find(Of FendarenControls.FendarenLookUpEdit)(page, "cmbRptTable").EditValue) & "|" & String.Join(",", listNew.Items.Cast(Of Object))
                                 txtDesc.Text = "SBL Parcels by Fund"
                                 ' Answering No to the save question must leave the stored title
                                 ' as it was, which is read back next.
                                 Answers.Enqueue(DialogResult.No)
                                 Press(page, "btnSave")
                                 titleAfterNo = SavedUserReport("vaRptTitle")
                                 Answers.Enqueue(DialogResult.Yes)
                                 Press(page, "btnSave")
                                 ' The save empties the chosen fields, and that is the signal the
                                 ' test waits for before choosing the report again.
                                 WaitUntil(Function() listNew.Items.Count = 0)
                                 chooseReport()
                                 readBack = txtDesc.Text & "|" & String.Join(",", listNew.Items.Cast(Of Object))

                                 ' The security step is registered before btnSetSecurity is
                                 ' pressed. It ticks the boxes straight in the grid's DataTable,
                                 ' then waits until the viewers column is stored.
                                 WhenShown(Of ObreRo.FormRRUSSecuritySetting)(Sub(f)
                                                                                  Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(f, "grdMain")
                                                                                  users = ListedIn(grid, "ID")
                                                                                  Dim dt As DataTable = CType(grid.DataSource, DataTable)
                                                                                  dt.Select("ID = 'admin'")(0)("Edit") = True
                                                                                  dt.Select("ID = 'admin'")(0)("View") = True
                                                                                  dt.Select("ID = 'newuser'")(0)("View") = True
                                                                                  Answers.Enqueue(DialogResult.Yes)
                                                                                  Press(f, "btnSave")
                                                                                  WaitUntil(Function() SavedUserReport("ViewerList") <> "")
                                                                              End Sub)
                                 Press(page, "btnSetSecurity")
                                 ' The second opening only reads the ticks back, checked as
                                 ' editors, then "|", then viewers.
                                 WhenShown(Of ObreRo.FormRRUSSecuritySetting)(Sub(f)
                                                                                  Dim dt As DataTable = CType(Find(Of DevExpress.XtraGrid.GridControl)(f, "grdMain").DataSource, DataTable)
                                                                                  tickedAgain = String.Join(",", dt.Select("Edit = True").Select(Function(r) CStr(r("ID")))) & "|" & String.Join(",", dt.Select("View = True").Select(Function(r) CStr(r("ID"))))
                                                                              End Sub)
                                 Press(page, "btnSetSecurity")

                                 ' a report type chosen offers its tables; the one picked lists its fields
                                 Find(Of FendarenControls.FendarenLookUpEdit)(page, "cmbRptType").SetMyValue("HOLD")
                                 PickFromList(page, "cmbRptTable", "pRptHoldingBySector")
                                 ' The first part lists the tables offered for the HOLD type;
                                 ' after "|" come the fields of the table picked.
                                 tables = String.Join(",", CType(Find(Of FendarenControls.FendarenLookUpEdit)(page, "cmbRptTable").Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("TableName")))) & "|" & String.Join(",", Find(Of ListBox)(page, "ListOri").Items.Cast(Of Object))
                             End Sub)
        Assert.Equal("pRptHoldingByFund,pRptHoldingBySector|SectorName,qStockCode,UnitFaceValue", tables)
        Assert.Equal("SBL Parcels||pRptSblParcels|ParcelID,qFundCode,UnitFaceValue", restored)
        Assert.Equal("SBL Parcels", titleAfterNo)
        Assert.Equal("SBL Parcels by Fund|ParcelID,qFundCode,UnitFaceValue", readBack)
        ' The stored query selects the chosen fields, in their list order, from a subquery over
        ' the source.
        Assert.StartsWith("Select ParcelID,qFundCode,UnitFaceValue From (select ParcelID,", SavedUserReport("nvProcedure"))
        Assert.Contains("admin", users)
        Assert.Contains("newuser", users)
        Assert.Equal("admin", SavedUserReport("EditorList"))
        ' Viewers are stored "|"-separated in the order ticked. A single editor has no separator.
        Assert.Equal("admin|newuser", SavedUserReport("ViewerList"))
        Assert.Equal("admin|admin,newuser", tickedAgain)
    End Sub

    ' REPORT > Report Wizard, user report: Design with no saved report chosen asks for a save first.
    <Fact>
    Public Sub ReportWizardDesignBeforeAnyReportIsChosenAsksToSaveFirst()
        SignIn()
        Dim FormUser As New ObreRo.FormRRURWizard
        Dim shown As String() = Nothing
        OpenDialog(FormUser, Sub()
                                 Find(Of DevExpress.XtraEditors.RadioGroup)(FormUser, "RGRptType").EditValue = "UR"
                                 Dim wizard = Find(Of DevExpress.XtraWizard.WizardControl)(FormUser, "WizUR")
                                 AllControls(wizard).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text = wizard.NextText).PerformClick()
                                 ' Messages are cleared after the wizard moves on, so only what
                                 ' Design shows is captured.
                                 Messages.Clear()
                                 Press(Find(Of ObreRo.UCRRReportWiz)(FormUser, "UcrrReportWiz"), "btnDesign")
                                 shown = Messages.ToArray()
                             End Sub)
        Assert.Equal({"Save Before Design"}, shown)
    End Sub

    ' REPORT > Excel Report 2, Export Support 1: the server's job writes the fund's support data for
    ' the period as a workbook, which is saved where the user chooses; a fund the server does not
    ' know fails the job, and its reason is shown.
    <Fact>
    Public Sub ExportSupportSavesTheFundsSupportWorkbook()
        SignIn()
        Dim UC As New ObreRo.UCRRExcelReport2
        ' A fresh folder under the temp path holds the saved workbook, so no earlier file can
        ' satisfy the checks.
        Dim saved As String = IO.Path.Combine(IO.Path.GetTempPath(), "xr2" & Guid.NewGuid().ToString("N").Substring(0, 6), "Support.xlsx")
        ' The folder is created first, because the save goes into it.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(saved))
        Dim shown As New List(Of String)
        OpenTab(UC, "Excel Report 2", Sub()
                                          Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpExcelDate").DateTime = New Date(2026, 8, 17)
                                          Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpLastValDate").DateTime = New Date(2026, 8, 14)
                                          Dim fund = Find(Of FendarenControls.FendarenLookUpEdit)(UC, "CmbFundGrp")
                                          ' The unknown fund runs first, and its failure message
                                          ' must arrive before the known fund is tried.
                                          fund.SetMyValue("XR2X99")
                                          Press(UC, "btnExportSup")
                                          WaitUntil(Function() Messages.Count = 1)
                                          fund.SetMyValue("XR2F01")
                                          ' The save location is set up before the second press,
                                          ' which both runs the job and asks where to save.
                                          ChooseFile(saved)
                                          Press(UC, "btnExportSup")
                                          ' The test waits for the second message, which only
                                          ' comes once the workbook has been saved.
                                          WaitUntil(Function() Messages.Count = 2)
                                          shown.AddRange(Messages)
                                      End Sub)
        ' The success message reports the full path, so the expected value uses GetFullPath of the
        ' chosen file.
        Assert.Equal({"Fund 'XR2X99' is not found.", "Support export saved to:" & Environment.NewLine & IO.Path.GetFullPath(saved)}, shown.ToArray())
        ' After saving, no file for fund XR2F01 may be left in the server's SupportExport folder.
        Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "AppServerFiles", "SupportExport"), "SupportExport_XR2F01_*"))
        Using book As New ClosedXML.Excel.XLWorkbook(saved)
            ' Both the sheet names and their order are checked.
            Assert.Equal({"SecurityStatic", "FundStatic", "MasterHistory", "Transaction", "UnitPricing", "Journal", "NAV", "Settlement", "TB"}, book.Worksheets.Select(Function(s) s.Name).ToArray())
            ' the values of a column (by its header) in the rows of a sheet
            Dim listed = Function(sheet As String, header As String)
                             Dim ws = book.Worksheet(sheet)
                             ' The column is found by its header text in row 1. A header that is
                             ' missing makes First throw.
                             Dim col As Integer = ws.Row(1).CellsUsed().First(Function(c) c.GetString() = header).Address.ColumnNumber
                             ' Skip(1) drops the header row. Every value is read as a string,
                             ' whatever the cell's type.
                             Return ws.RowsUsed().Skip(1).Select(Function(r) r.Cell(col).GetString()).ToArray()
                         End Function
            Assert.Equal({"1155", "5347"}, listed("SecurityStatic", "qStockCode"))
            Assert.Equal({"Dana Ekuiti Fund"}, listed("FundStatic", "FundName"))
            ' Zip pairs each row's master id with its history date, so the check covers the pairs
            ' as well as the two lists.
            Assert.Equal({"XR2M01:2026-08-14T00:00:00", "XR2M01:2026-08-17T00:00:00", "XR2M02:2026-08-17T00:00:00"}, listed("MasterHistory", "qMasterID").Zip(listed("MasterHistory", "HistoryDate"), Function(m, d) m & ":" & d).ToArray())
            Assert.Equal({"XR2T02"}, listed("Transaction", "qEventTrxID"))
            Assert.Equal({"1.2", "1.204"}, listed("UnitPricing", "SellPrice"))
            Assert.Equal({"XR2J0001"}, listed("Journal", "GLKey"))
            Assert.Equal({"1204000"}, listed("NAV", "NAV"))
            Assert.Equal({"XR2S01"}, listed("Settlement", "qSettleID"))
            Assert.Equal({"190000", "259500"}, listed("TB", "DebitAmt"))
        End Using
    End Sub
    ' REPORT > Excel Report 2, Export Report (Bloomberg pricing): the unit trust funds' latest prices up to
    ' the date fill the shipped template's code sheet, each fund's Bloomberg code looked up by formula
    ' (none known here: left blank), and the workbook is saved where the screen names it.
    <Fact>
    Public Sub BloombergExportWritesTheFundsPricesWorkbook()
        SignIn()
        Dim UC As New ObreRo.UCRRExcelReport2
        ' The screen writes to this fixed path. Any earlier file is deleted so the one read below
        ' comes from this run.
        Dim saved As String = IO.Path.GetFullPath("C:/Program Files/OnePortFolio/Report/Rpt_Bloomberg.xls")
        If IO.File.Exists(saved) Then IO.File.Delete(saved)
        OpenTab(UC, "Excel Report 2", Sub()
                                          ' The Bloomberg export sits on the second tab page, so
                                          ' that page is selected before its date is set.
                                          Find(Of DevExpress.XtraTab.XtraTabControl)(UC, "XtraTabControl1").SelectedTabPage = Find(Of DevExpress.XtraTab.XtraTabPage)(UC, "XtraTabPage2")
                                          Find(Of DevExpress.XtraEditors.DateEdit)(UC, "dtpPriceValDate").DateTime = New Date(2026, 12, 14)
                                          Press(UC, "btnExpBloomberg")
                                      End Sub)
        Assert.Empty(Messages)
        Using fs As New IO.FileStream(saved, IO.FileMode.Open, IO.FileAccess.Read)
            ' The workbook is read with the HSSF model, which handles the .xls format this export
            ' writes.
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook(fs)
            Dim sheet = book.GetSheet("BbCode")
            Dim rows As New List(Of String)
            ' Row 0 is skipped as the template's heading row. LastRowNum is the index of the last
            ' row, so the loop includes it.
            For r = 1 To sheet.LastRowNum
                ' Seven columns are read from each row. A missing row or cell gives "" through the
                ' null-conditional, so blanks stay in place.
                rows.Add(String.Join("|", Enumerable.Range(0, 7).Select(Function(c) If(sheet.GetRow(r)?.GetCell(c), "").ToString())))
            Next
            ' The second field is empty: it is the code column, and no code is known for this
            ' fund.
            Assert.StartsWith("14-Dec-2026||Asia Pacific Unit Trust Fund|MYR|0.8125|", rows(0))
        End Using
    End Sub
End Class
