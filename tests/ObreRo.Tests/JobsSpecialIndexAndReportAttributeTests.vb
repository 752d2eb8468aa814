' Two UI tests drive the portfolio screens against sample benchmark and stock rows. Each test
' signs in and opens a screen or dialog with a callback that works its controls like a user would.
' The callback copies what the screen shows into locals. The asserts run on those locals only
' after the screen has been driven.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

' Answers of SDFGeneralService and SDFRateRefService that follow what is asked, against the
' sample rows of stubs/AppServer/Data/MailSettingAndBenchmarkIndex.xml.
Public Class JobsSpecialIndexAndReportAttributeTests

    ' PORTFOLIO > Special Index Generation lists each benchmark's last date with a stored value (INDEXB01 on
    ' 14 Dec, INDEXB02 on 11 Dec); its Ad Hoc Benchmark Process searches INDEXB02 from 11 to 14 Dec: the one
    ' date of those with a value of INDEXB02, and no column of INDEXB01.
    <Fact>
    Public Sub SpecialIndexListsLastUploadDatesAndAdHocSearchShowsTheBenchmarksAndDatesAsked()
        SignIn()
        Dim uc As New UcRPSpecialIndex
        ' Both locals are filled inside the callbacks and stay Nothing if a callback never runs,
        ' so the asserts below would then fail on a null.
        Dim remarks As String() = Nothing, found As DataTable = Nothing
        OpenTab(uc, "Special Index Generation", Sub()
                                                    remarks = Find(Of ListBoxControl)(uc, "lstRemarks").Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray()
                                                    ' The handler for the ad hoc form is registered
                                                    ' before btnAdHoc is pressed below, so it is already
                                                    ' waiting when that button opens the form.
                                                    WhenShown(Of FormAdHocBenchmarkProcess)(Sub(f)
                                                                                                Find(Of RadioGroup)(f, "rgBMType").SelectedIndex = 0
                                                                                                Press(f, "btnNormalEntry")
                                                                                                Find(Of DateEdit)(f, "dtpStartDate").DateTime = #2026-12-11#
                                                                                                Find(Of DateEdit)(f, "dtpEndDate").DateTime = #2026-12-14#
                                                                                                ' Only INDEXB02 is ticked, so the result grid should
                                                                                                ' carry no INDEXB01 column.
                                                                                                Find(Of CheckedComboBoxEdit)(f, "cmbBenchmark").EditValue = "INDEXB02"
                                                                                                Press(f, "btnSearch")
                                                                                                ' The grid's source is taken before the form is
                                                                                                ' closed.
                                                                                                found = CType(Find(Of GridControl)(f, "gcIndex").DataSource, DataTable)
                                                                                                f.Close()
                                                                                            End Sub)
                                                    Press(uc, "btnAdHoc")
                                                End Sub)
        ' ToShortDateString follows the current culture, so the expected remark text is built the
        ' same way and does not assume one date format.
        Assert.Contains("INDEXB01 - " & #2026-12-14#.ToShortDateString(), remarks)
        Assert.Contains("INDEXB02 - " & #2026-12-11#.ToShortDateString(), remarks)
        Assert.False(found.Columns.Contains("INDEXB01"))
        ' Of the searched dates 11 to 14 December, only 11 December holds an INDEXB02 value, so
        ' exactly one row is expected.
        Assert.Equal({#2026-12-11#}, found.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("Dates"))).ToArray())
        Assert.Equal(413.05D, CDec(found.Rows(0)("INDEXB02")))
    End Sub

    ' PORTFOLIO > Report Attribute Wizard, Stock: the stocks that have RISKCLASS already (1155) are not
    ' offered again.
    <Fact>
    Public Sub ReportAttributeWizardLeavesOutTheStocksThatHaveTheAttribute()
        SignIn()
        Dim f As New FormReportAttributeWizard
        Dim offered As New List(Of String)
        OpenDialog(f, Sub()
                          Dim wizard As DevExpress.XtraWizard.WizardControl = Find(Of DevExpress.XtraWizard.WizardControl)(f, "WizardControl")
                          Find(Of ComboBoxEdit)(f, "CmbRptAttributeCategory").SelectedIndex = 1
                          Dim attribute As LookUpEdit = Find(Of LookUpEdit)(f, "CmbReportAttribute")
                          attribute.PerformClick(attribute.Properties.Buttons(0))
                          attribute.ClosePopup()
                          attribute.EditValue = "RISKCLASS"
                          WizardButton(wizard, wizard.NextText).PerformClick()
                          Dim stocks As DevExpress.XtraGrid.Views.Grid.GridView = CType(Find(Of GridControl)(f, "gcStockList").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                          ' Reading row handles 0 to RowCount-1 from the view captures the rows
                          ' the grid shows, rather than the raw data source.
                          offered.AddRange(Enumerable.Range(0, stocks.RowCount).Select(Function(h) Convert.ToString(stocks.GetRowCellValue(h, "qStockCode"))))
                      End Sub)
        ' Stock 1155 already has RISKCLASS, so it must be absent. Stock 5347 must still be
        ' offered, which shows the list was not simply empty.
        Assert.DoesNotContain("1155", offered)
        Assert.Contains("5347", offered)
    End Sub

End Class
