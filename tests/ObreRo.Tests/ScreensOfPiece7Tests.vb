' The screens opened by the ribbon handlers of FormOnePortFolioMain.7.vb, created as those handlers
' create them, against the application server stand-in.
Public Class ScreensOfPiece7Tests

    Private Shared Function StoreRows(ByVal table As String, ByVal filter As String) As DataRow()
        Return AppServer.Store.Table(table).Select(filter)
    End Function

    <Fact>
    Public Sub GstRateWizardSavesANewRateThatTheListShows()
        SignIn()
        Dim _uc As New ObreRo.UCGSTRate
        Dim gstNo As String = "GST7-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim listed As DataTable = Nothing
        OpenTab(_uc, "GST Rate List", Sub()
                                          Dim grid = Find(Of ObreRo.GridUC)(_uc, "GridUC1")
                                          Assert.True(CType(grid._Grid.DataSource, DataTable).Rows.Count >= 2)
                                          ' First without a GST number: the wizard refuses and keeps its entries.
                                          WhenShown(Of ObreRo.FormGSTEdit)(Sub(f)
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtGSTRate").EditValue = "7"
                                                                               Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CmbCountry").EditValue = "MY"
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtWHTTax").EditValue = "0"
                                                                               Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtEffectiveDate").Text = "15/Jul/2031"
                                                                               Press(f, "BtnSave")
                                                                               Assert.True(f.Visible)
                                                                           End Sub)
                                          grid._ToolBar.Items(0).PerformClick()
                                          WhenShown(Of ObreRo.FormGSTEdit)(Sub(f)
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "TxtGSTNo").EditValue = gstNo
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtGSTRate").EditValue = "7"
                                                                               Find(Of DevExpress.XtraEditors.BaseEdit)(f, "CmbCountry").EditValue = "MY"
                                                                               Find(Of DevExpress.XtraEditors.TextEdit)(f, "txtWHTTax").EditValue = "2.5"
                                                                               Find(Of DevExpress.XtraEditors.DateEdit)(f, "dtEffectiveDate").Text = "15/Jul/2031"
                                                                               Press(f, "BtnSave")
                                                                           End Sub)
                                          grid._ToolBar.Items(0).PerformClick()
                                          listed = CType(grid._Grid.DataSource, DataTable)
                                      End Sub)
        Assert.NotEmpty(Messages)
        Dim saved = StoreRows("aaAAAVATRateSdf", "GSTNo = '" & gstNo & "'")
        Assert.Single(saved)
        Assert.Equal(New Date(2031, 7, 15), CDate(saved(0)("EffectiveDate")))
        Assert.Equal(2.5D, CDec(saved(0)("WithholdingTax")))
        Assert.Single(listed.Select("GSTNo = '" & gstNo & "'"))
    End Sub

    <Fact>
    Public Sub UserAuthenticationLogListsEventsInTheDateRangeAndOfTheChosenUser()
        SignIn()
        Dim _uc As New ObreRo.UcAuditLogUser
        Dim all As DataTable = Nothing, ofOps As DataTable = Nothing, noDate As DataTable = Nothing
        OpenTab(_uc, "User Authentication Log", Sub()
                                                    Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").Text = "19/11/2026"
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtEnd").DateTime = New Date(2026, 11, 20, 9, 0, 0)
                                                    Press(_uc, "BtnLoad")
                                                    all = CType(grid.DataSource, DataTable)
                                                    Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").Text = "ops7"
                                                    Press(_uc, "BtnLoad")
                                                    ofOps = CType(grid.DataSource, DataTable)
                                                    Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").EditValue = Nothing
                                                    Press(_uc, "BtnLoad")
                                                    noDate = CType(grid.DataSource, DataTable)
                                                End Sub)
        Assert.Empty(Messages)
        ' The end day counts whole: the admin's logout at 17:45 on the 20th is listed.
        Assert.Equal({"AUT00000701", "AUT00000702"}, all.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAutEvent_ID"))).OrderBy(Function(x) x).ToArray())
        Assert.Equal({"AUT00000701"}, ofOps.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qAutEvent_ID"))).ToArray())
        Assert.Equal(0, noDate.Rows.Count)
    End Sub

    <Fact>
    Public Sub SdfAuditLogFiltersByDayUserAndTable()
        SignIn()
        Dim _uc As New ObreRo.UcAuditLogSDF
        Dim byDay As DataTable = Nothing, byUserTable As DataTable = Nothing, byTable As DataTable = Nothing
        OpenTab(_uc, "SDF Data Audit Log", Sub()
                                               Dim grid = Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridData")
                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtStart").DateTime = New Date(2026, 11, 21)
                                               Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "DtEnd").DateTime = New Date(2026, 11, 21)
                                               Press(_uc, "BtnLoad")
                                               byDay = CType(grid.DataSource, DataTable)
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").Text = "ops7"
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbTable").Text = "aaAAASecuritySdf"
                                               Press(_uc, "BtnLoad")
                                               byUserTable = CType(grid.DataSource, DataTable)
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbUser").EditValue = Nothing
                                               Find(Of DevExpress.XtraEditors.BaseEdit)(_uc, "CmbTable").Text = "aaAAAFundSdf"
                                               Press(_uc, "BtnLoad")
                                               byTable = CType(grid.DataSource, DataTable)
                                           End Sub)
        Assert.Empty(Messages)
        Assert.Equal(2, byDay.Rows.Count)
        Assert.Equal({"ops7"}, byUserTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("U_ID"))).ToArray())
        Assert.Equal({"admin"}, byTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("U_ID"))).ToArray())
    End Sub

    <Fact>
    Public Sub EditReversalDateStartsOnTheBusinessDateAndTakesATypedDate()
        SignIn()
        Dim _uc As New ObreRo.UcRPEditRevDate
        Dim shownDate As Object = Nothing, typedDate As Object = Nothing, blankText As String = Nothing
        OpenTab(_uc, "Edit Reversal Date Screen ", Sub()
                                                       Dim revDate = Find(Of DevExpress.XtraEditors.DateEdit)(_uc, "dtpReversalDate")
                                                       shownDate = revDate.EditValue
                                                       revDate.Text = "3/2/2027"
                                                       typedDate = revDate.EditValue
                                                       revDate.Text = ""
                                                       blankText = revDate.Text
                                                   End Sub)
        Assert.Empty(Messages)
        Assert.Equal(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), CDate(shownDate))
        Assert.Equal(New Date(2027, 3, 2), CDate(typedDate))
        Assert.Equal("", blankText)
    End Sub

    <Fact>
    Public Sub UnderlyingUploadListsExternalManagersAndWhetherTheirFileIsThere()
        IO.Directory.CreateDirectory("/tmp/ObreRoUnderlying")
        IO.File.WriteAllText("/tmp/ObreRoUnderlying/EXTMGR7.xls", "")
        SignIn()
        Dim _uc As New ObreRo.UcRPUnderlyingUpload
        Dim listed As DataTable = Nothing
        OpenTab(_uc, "Underlying Monthly Upload", Sub() listed = CType(Find(Of DevExpress.XtraGrid.GridControl)(_uc, "GridSource").DataSource, DataTable))
        Assert.Empty(Messages)
        Assert.Equal("Yes", CStr(listed.Select("qManagerCode = 'EXTMGR7'")(0)("FileExist")))
        Assert.Equal("No", CStr(listed.Select("qManagerCode = 'MANAGE01'")(0)("FileExist")))
    End Sub

    <Fact>
    Public Sub FundAndBondAnalyticsOpen()
        SignIn()
        Dim fund As New ObreRo.UcRPFundAnalytics
        OpenTab(fund, "Fund Analytics", Sub() Application.DoEvents())
        Assert.Empty(Messages)
        Dim bond As New ObreRo.UcRPBondAnalytics
        OpenTab(bond, "Bond Analytics", Sub() Application.DoEvents())
        Assert.Empty(Messages)
    End Sub
End Class
