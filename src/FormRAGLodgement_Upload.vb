' Collects lodgement transaction rows in one in-memory table and then submits them to the
' lodgement service. Rows come from typed single entries, from one Excel sheet read by fixed
' columns, or from several spreadsheets in a wider column layout whose product names are mapped to
' product codes. Every path fills the same lodgeData table, which stays bound to GridControl1, so
' the grid shows additions and deletions as they happen. Saving copies each row into a service
' upload table, clears the form, runs the server matching process and then closes the form, even
' when matching fails.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class FormRAGLodgement_Upload
    ''' <summary>
    ''' Shared staging table for the whole form. The constructor defines its columns, Initialise and
    ''' both batch loaders empty it, btnSingleEntry_Click appends to it, the grid delete button
    ''' removes from it, and btnSave_Click reads it. The column order matters because the batch
    ''' loaders build their staging tables in the same order.
    ''' </summary>
    Private lodgeData As DataTable = New DataTable()
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.CmbRecordType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbRecordType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        lodgeData.Columns.Add("ProductCode", GetType(System.String))
        lodgeData.Columns.Add("AccPolicyNo", GetType(System.String))
        lodgeData.Columns.Add("CommissionAmount", GetType(System.Decimal))
        lodgeData.Columns.Add("ClientName", GetType(System.String))
        lodgeData.Columns.Add("EffectiveDate", GetType(System.DateTime))
        lodgeData.Columns.Add("UploadFileName", GetType(System.String))
        lodgeData.Columns.Add("SubProductID", GetType(System.String))
        lodgeData.Columns.Add("RecordType", GetType(System.String))
        lodgeData.Columns.Add("ContributionAmount", GetType(System.Decimal))

        ' Initialise binds the grid to lodgeData, so it must run after the columns above exist.
        Call Initialise()

    End Sub
    ''' <summary>
    ''' Refills a lookup combo chosen by its upper-cased Name. v_sKey is a filter from typed text,
    ''' and an empty key asks for the full list. A name that matches no case does nothing.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = "")
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE"
                    Dim dtTable As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtTable = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing) 'D40 Add Renewal Agent
                    ' In VB an empty string equals Nothing, so the default "" key also takes this
                    ' branch. It puts a "%%" wildcard row, labelled as all agents, at the top of
                    ' the list.
                    If v_sKey = Nothing Then
                        Dim dr As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        dr = dtTable.NewGeneralLookUpRow
                        dr.Item("qAgentCode") = "%%"
                        dr.Item("AgentName") = "ALL Agents"
                        dtTable.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCmb, dtTable, "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)
                Case "CMBBANKACC" 'D40 Add Renewal Agent
                    ' The key becomes part of a Like filter. Each single quote is doubled, so a
                    ' key of O'B becomes 'O''B' and keeps the filter expression intact.
                    QuickCMBLoad("AGENT_BANKACCNO", v_ObjCmb, "", "qAgentCode Like '" & Replace(v_sKey, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ' Only stock codes whose Deleted flag is 0 are offered.
                    QuickCMBLoad("LODSECURITYSDF", v_ObjCmb, v_sKey, " Deleted = 0 ", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBRECORDTYPE"
                    QuickCMBLoad("LODRECORDTYPE", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The policy decides whether the error is rethrown. If it returns False, the exception
            ' is swallowed and the combo keeps its old items.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads, and it passes no key, so the popup shows the full
            ' unfiltered list.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text the user types that is not in the list becomes the key, so the popup reopens
            ' showing only the matching entries.
            If sender.Text IsNot Nothing Then 'Enter New Value into Cmb
                Call LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Returns the form to an empty state: no rows, today's date as the default effective date,
    ''' blank combos and text boxes, and both amounts showing zero. The grid is bound to lodgeData
    ''' again.
    ''' </summary>
    Private Sub Initialise()
        lodgeData.Clear()
        dtpEffectiveDate.EditValue = Date.Today
        CmbStockCode.SetMyValue("")
        CmbRecordType.SetMyValue("")
        GridControl1.DataSource = lodgeData
        txtSubProductID.Text = ""
        ' Assigning the Double 0.0 to Text stores its string form, which keeps the later IsNumeric
        ' and CDec checks in btnSingleEntry_Click passing by default.
        txtContributionAmt.Text = 0.0
        txtCommissionAmt.Text = 0.0
        txtAccPolicyNo.Text = ""

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with rows read from the active sheet of one chosen workbook.
    ''' Column A gives the product code, B the account or policy number, C the commission, D the
    ''' client name and E the effective date. Sub-product, record type and contribution are left
    ''' blank or zero.
    ''' </summary>
    Private Sub btnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchUpload.Click
        Try
            Dim ExcelFilePath As String
            Dim workbook As New DevExpress.Spreadsheet.Workbook()
            Dim ofd As New OpenFileDialog()
            ofd.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is cleared.
            If ofd.FileName = "" Then
                Exit Sub
            End If
            ExcelFilePath = ofd.FileName()
            ' The old rows are cleared before the file is read. If reading fails, for example on a
            ' non-numeric column C, the grid is left empty.
            lodgeData.Rows.Clear()
            ' Detect the file format and load the spreadsheet.
            If IO.Path.GetExtension(ExcelFilePath).Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                workbook.LoadDocument(ExcelFilePath, DevExpress.Spreadsheet.DocumentFormat.Xls)
            Else
                workbook.LoadDocument(ExcelFilePath, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            End If
            workbook.Options.Culture = Globalization.CultureInfo.CurrentCulture
            Dim rowEnd As Integer
            Dim rowStart As Integer = 0
            Dim rowIndexI As Integer = 1
            Dim J As Integer = 1
            Dim V As Integer = 1
            Dim W As Integer = workbook.Worksheets.ActiveWorksheet.Rows.LastUsedIndex

            Dim sear As DevExpress.Spreadsheet.SearchOptions = New DevExpress.Spreadsheet.SearchOptions()
            sear.SearchBy = DevExpress.Spreadsheet.SearchBy.Rows
            sear.SearchIn = DevExpress.Spreadsheet.SearchIn.Values
            sear.MatchEntireCellContents = True

            ' Row index 0 is never read. Data starts at index 1, which is the second sheet row.
            rowStart = 1
            V = rowStart
            ' Scans down column A until the first blank cell. For example, if A2 to A4 have values
            ' and A5 is blank, V stops at 4, so rowEnd is 4 and rows 1 to 3 are read. Any data
            ' below a blank cell is ignored.
            Do While workbook.Worksheets.ActiveWorksheet.Columns("A")(V).DisplayText.Trim().ToString() <> ""
                V += 1
            Loop
            rowEnd = V
            ' rowEnd equals rowStart when the second row of column A is already blank.
            If rowEnd = rowStart Then
                XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                Exit Sub
            End If
            ' reorder the columns as per the lodgeData table
            Dim DtTable1 As DataTable
            DtTable1 = New DataTable
            DtTable1.Columns.Add("ProductCode", GetType(System.String))
            DtTable1.Columns.Add("AccPolicyNo", GetType(System.String))
            DtTable1.Columns.Add("CommissionAmount", GetType(System.Decimal))
            DtTable1.Columns.Add("ClientName", GetType(System.String))
            ' EffectiveDate is text in this staging table. The Date value is stored as text here
            ' and converted back when it is copied into lodgeData's DateTime column.
            DtTable1.Columns.Add("EffectiveDate", GetType(System.String))
            DtTable1.Columns.Add("UploadFileName", GetType(System.String))
            DtTable1.Columns.Add("SubProductID", GetType(System.String))
            DtTable1.Columns.Add("RecordType", GetType(System.String))
            DtTable1.Columns.Add("ContributionAmount", GetType(System.Decimal))

            For i As Integer = rowStart To rowEnd - 1
                Dim Date1 As Date
                ' Convert the string to a Date value 
                If Date.TryParseExact(workbook.Worksheets.ActiveWorksheet.Columns("E")(i).DisplayText.Trim().ToString, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Date1) = False Then
                    Date1 = dtpEffectiveDate.EditValue
                End If
                ' Add the row with the converted date to the table 
                DtTable1.Rows.Add(workbook.Worksheets.ActiveWorksheet.Columns("A")(i).DisplayText.Trim().ToString(), _
                                  workbook.Worksheets.ActiveWorksheet.Columns("B")(i).DisplayText.Trim().ToString(), _
                                  CDec(workbook.Worksheets.ActiveWorksheet.Columns("C")(i).DisplayText.Trim().ToString()), _
                                  workbook.Worksheets.ActiveWorksheet.Columns("D")(i).DisplayText.Trim().ToString(), _
                                  Date1, IO.Path.GetFileName(ofd.FileName()), "", "", 0)
            Next

            ' Rows are copied by column name into lodgeData, so a difference in column order
            ' between the two tables does not matter.
            For i As Integer = 0 To DtTable1.Rows.Count - 1
                Dim newRow As DataRow
                newRow = lodgeData.NewRow()
                newRow("ProductCode") = DtTable1(i)("ProductCode")
                newRow("AccPolicyNo") = DtTable1(i)("AccPolicyNo")
                newRow("CommissionAmount") = DtTable1(i)("CommissionAmount")
                newRow("ClientName") = DtTable1(i)("ClientName")
                newRow("EffectiveDate") = DtTable1(i)("EffectiveDate")
                newRow("UploadFileName") = DtTable1(i)("UploadFileName")
                newRow("SubProductID") = DtTable1(i)("SubProductID")
                newRow("RecordType") = DtTable1(i)("RecordType")
                newRow("ContributionAmount") = DtTable1(i)("ContributionAmount")
                lodgeData.Rows.Add(newRow)
            Next
            Call LoadGrid()
            Exit Sub
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resizes the columns and rebinds the grid to lodgeData. The focused row is kept when there
    ''' was one.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            DirectCast(Me.GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Me.Cursor = Cursors.WaitCursor
            '---- assign rec table to GridControl datasource
            Dim sngFocusRowHandle As Integer
            sngFocusRowHandle = GridView1.FocusedRowHandle
            GridControl1.DataSource = lodgeData
            ' Negative handles mean no data row was focused, so there is nothing to restore.
            If sngFocusRowHandle >= 0 Then
                GridView1.FocusedRowHandle = sngFocusRowHandle
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row from the entry fields. The grid is already bound to lodgeData, so the row
    ''' appears without calling LoadGrid, and the fields keep their values for the next entry.
    ''' </summary>
    Private Sub btnSingleEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSingleEntry.Click

        ' validate required values
        If String.IsNullOrEmpty(CmbStockCode.EditValue) OrElse String.IsNullOrEmpty(txtAccPolicyNo.Text) OrElse String.IsNullOrEmpty(txtCommissionAmt.Text) OrElse Not IsNumeric(txtCommissionAmt.Text) OrElse CDbl(txtCommissionAmt.Text) = 0 Then
            XtraMessageBox.Show("Please make sure ProductCode / Account/PolicyNo And Commision amount Is Not empty")
            Exit Sub
        End If
        If Not IsNumeric(txtContributionAmt.Text) Then
            XtraMessageBox.Show("Please make sure Contribution amount Is a number")
            Exit Sub
        End If
        Dim newrow As DataRow
        newrow = lodgeData.NewRow
        newrow.Item("ProductCode") = CmbStockCode.EditValue
        newrow.Item("AccPolicyNo") = txtAccPolicyNo.Text
        newrow.Item("CommissionAmount") = CDec(txtCommissionAmt.Text)
        newrow.Item("ClientName") = txtClientName.Text
        ' An empty date picker stores the same fixed far-future date that btnSave_Click writes to
        ' MatchDate.
        If String.IsNullOrEmpty(dtpEffectiveDate.EditValue) Then
            newrow.Item("EffectiveDate") = New Date(3000, 1, 1)
        Else
            newrow.Item("EffectiveDate") = dtpEffectiveDate.EditValue
        End If
        ' An empty file name makes btnSave_Click use TextUploadFilename.Text for this row.
        newrow.Item("UploadFileName") = ""
        newrow.Item("SubProductID") = txtSubProductID.Text
        newrow.Item("RecordType") = CmbRecordType.EditValue
        newrow.Item("ContributionAmount") = CDec(txtContributionAmt.Text)
        lodgeData.Rows.Add(newrow)
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            If XtraMessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Rows added through Rows.Add are in the Added state, so Delete removes them from
                ' lodgeData at once rather than marking them. They are therefore not sent on save.
                GridView1.GetDataRow(GridView1.FocusedRowHandle).Delete()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends every lodgeData row to the lodgement service, clears the form, runs matching and
    ''' closes. The status variable marks when matching is running, so the Finally block can tell a
    ''' matching failure apart from a save failure.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim status = ""
        Try
            If XtraMessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim dt As New RS_Lodgement.DsProAgyBo.Lod_TranUploadDataTable
                ' The time is taken once, so all rows in this save share the same KeyInDate.
                Dim tmp_dtCrTime As Date = DateTime.Now

                For Each rec In lodgeData.Rows
                    Dim dr = dt.NewLod_TranUploadRow
                    dr.qStockCode = rec("ProductCode")
                    dr.AccPolicyNo = rec("AccPolicyNo")
                    dr.CommissionAmount = rec("CommissionAmount")
                    dr.ClientName = rec("ClientName")
                    dr.qAgentCode = ""
                    dr.CovenantCode = ""
                    dr.EffectiveDate = rec("EffectiveDate")
                    dr.MatchDate = New Date(3000, 1, 1)
                    dr.qFundCode = ""
                    ' Every uploaded row starts with status P and no agent, covenant or fund code.
                    dr.Status = "P"
                    dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dr.KeyInDate = tmp_dtCrTime
                    ' Rows typed by hand carry an empty file name, so they take the name from
                    ' TextUploadFilename. Rows loaded from files keep their own file name.
                    dr.UploadFileName = IIf(rec("UploadFileName") Is DBNull.Value OrElse String.IsNullOrEmpty(rec("UploadFileName")), TextUploadFilename.Text, rec("UploadFileName"))
                    dr.SubProductID = If(rec("SubProductID") Is DBNull.Value OrElse String.IsNullOrEmpty(rec("SubProductID")), "", rec("SubProductID").ToString)
                    dr.RecordType = rec("RecordType")
                    dr.ContributionAmount = CDec(rec("ContributionAmount"))
                    dt.AddLod_TranUploadRow(dr)
                Next
                FendarenServices.LodgementService.Lod_TranUpload_Update(dt)
                XtraMessageBox.Show(MYLanguage.Str_SuccessfullySaved, "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                ' The rows are already on the server at this point, so the form is cleared before
                ' matching. A matching failure therefore cannot lead to the same rows being saved
                ' twice from this screen.
                Initialise()

                ShowWaitForm(True)
                SetWaitFormText("Running Matching Process")
                ' If Lod_PerformMatching throws, status stays MATCH. The Finally block then
                ' reports that matching failed and closes the form, even though the rows were
                ' saved.
                status = "MATCH"

                'Run Matching
                FendarenServices.LodgementService.Lod_PerformMatching()
                status = ""

                ShowWaitForm(False)
                System.Windows.Forms.MessageBox.Show("Matching Process Done!", "Matching Process Done", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()
            End If
            Exit Sub
        Catch ex As Exception
            ' The wait form is closed before handling the error. CloseForm(False) does not throw
            ' when no wait form is open, as happens when the save itself failed.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Finally also runs on the Exit Sub path and when the exception is rethrown. Only a
            ' failure during matching leaves status set.
            If status = "MATCH" Then
                System.Windows.Forms.MessageBox.Show("Matching Process Failed! Please perform matching process again at the Lodgement screen!", "Matching Process Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads one or more xlsx files in a wider column layout into lodgeData. The loader maps each
    ''' product name to a product code, and unreadable amounts become zero instead of stopping the
    ''' load. A file that fails to load is reported and skipped, and the remaining files are still
    ''' read.
    ''' </summary>
    Private Sub btnBatchUploadCADI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBatchUploadCADI.Click
        Try
            Dim workbook As New DevExpress.Spreadsheet.Workbook()
            Dim ofd As New OpenFileDialog()
            ofd.Multiselect = True

            If ofd.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            If ofd.FileName = "" Then
                Exit Sub
            End If

            ' Create a DataTable to store all combined data
            Dim combinedDt As New DataTable()
            combinedDt.Columns.Add("ProductCode", GetType(System.String))
            combinedDt.Columns.Add("AccPolicyNo", GetType(System.String))
            combinedDt.Columns.Add("CommissionAmount", GetType(System.Decimal))
            combinedDt.Columns.Add("ClientName", GetType(System.String))
            combinedDt.Columns.Add("EffectiveDate", GetType(System.String))
            combinedDt.Columns.Add("UploadFileName", GetType(System.String))
            combinedDt.Columns.Add("SubProductID", GetType(System.String))
            combinedDt.Columns.Add("RecordType", GetType(System.String))
            combinedDt.Columns.Add("ContributionAmount", GetType(System.Decimal))

            For Each ExcelFilePath In ofd.FileNames
                Try
                    Dim filePath As String = ExcelFilePath
                    Dim fileName As String = IO.Path.GetFileName(filePath)
                    ' Check for duplicate upload
                    If Not FendarenServices.UtilityService.CheckRecExist("UploadFileName", fileName, "Lod_TranUpload", "") Then
                    Else
                        XtraMessageBox.Show("File already uploaded: " & fileName, "Duplicate Upload Detected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' Every file is opened as xlsx whatever its extension. The same Workbook
                    ' object is reused, and loading replaces its contents.
                    workbook.LoadDocument(ExcelFilePath, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
                    workbook.Options.Culture = Globalization.CultureInfo.CurrentCulture

                    Dim rowEnd As Integer
                    Dim rowStart As Integer = 0
                    Dim rowIndexI As Integer = 1
                    Dim J As Integer = 1
                    Dim V As Integer = 1
                    Dim W As Integer = workbook.Worksheets.ActiveWorksheet.Rows.LastUsedIndex

                    Dim sear As DevExpress.Spreadsheet.SearchOptions = New DevExpress.Spreadsheet.SearchOptions()
                    sear.SearchBy = DevExpress.Spreadsheet.SearchBy.Rows
                    sear.SearchIn = DevExpress.Spreadsheet.SearchIn.Values
                    sear.MatchEntireCellContents = True

                    ' Lookup table for wellknown products
                    Dim lookupTable = FendarenServices.UtilityService.GetLookUpData("ProductCode|Provider", "Lod_SecuritySdf", "", "", Nothing, Nothing)
                    Dim productMapping As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

                    For Each row In lookupTable.Rows
                        If Not String.IsNullOrEmpty(row(1).ToString()) Then
                            Dim values = row(1).ToString().Split({"|"}, StringSplitOptions.RemoveEmptyEntries)
                            For Each value In values
                                ' Add throws if one name appears under two products. The per-file
                                ' Catch then reports the error and none of this file's rows are
                                ' added.
                                productMapping.Add(value, row(0).ToString())
                            Next
                        End If
                    Next

                    rowStart = 1
                    V = rowStart
                    Do While workbook.Worksheets.ActiveWorksheet.Columns("A")(V).DisplayText.Trim().ToString() <> ""
                        V += 1
                    Loop
                    rowEnd = V
                    If rowEnd = rowStart Then
                        XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                        ' A file whose second row of column A is blank is reported and skipped,
                        ' and the next file is still read.
                        Continue For
                    End If

                    For i As Integer = rowStart To rowEnd - 1
                        Dim Date1 As Date
                        If Date.TryParseExact(workbook.Worksheets.ActiveWorksheet.Columns("E")(i).DisplayText.Trim().ToString, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Date1) = False Then
                            Date1 = dtpEffectiveDate.EditValue
                        End If
                        'matching of wellknown product IDs
                        Dim inputKey = workbook.Worksheets.ActiveWorksheet.Columns("A")(i).DisplayText.Trim().ToString()
                        Dim mappedValue = ""
                        ' If the key is not found, fallback to the first 50 characters of the key
                        If Not productMapping.TryGetValue(inputKey, mappedValue) Then
                            ' An unmatched name is used as the product code itself, cut to 50
                            ' characters. For example, a 60-character name keeps its first 50
                            ' characters.
                            mappedValue = If(inputKey.Length <= 50, inputKey, inputKey.Substring(0, 50))
                        End If

                        Dim AmountContribution As Decimal = 0.0
                        If Decimal.TryParse(workbook.Worksheets.ActiveWorksheet.Columns("O")(i).DisplayText.Trim().ToString, AmountContribution) = False Then
                            AmountContribution = 0.0
                        End If

                        Dim CommissionAmount As Decimal = 0.0
                        If Decimal.TryParse(workbook.Worksheets.ActiveWorksheet.Columns("L")(i).DisplayText.Trim().ToString, CommissionAmount) = False Then
                            CommissionAmount = 0.0
                        End If

                        ' Columns read are F for account or policy number, L for commission, H for
                        ' client name, E for date, G for sub-product, B for record type and O for
                        ' contribution.
                        combinedDt.Rows.Add(mappedValue, workbook.Worksheets.ActiveWorksheet.Columns("F")(i).DisplayText.Trim().ToString, _
                                         CommissionAmount, _
                                         workbook.Worksheets.ActiveWorksheet.Columns("H")(i).DisplayText.Trim().ToString, _
                                         Date1, IO.Path.GetFileName(filePath), workbook.Worksheets.ActiveWorksheet.Columns("G")(i).DisplayText.Trim().ToString, _
                                         workbook.Worksheets.ActiveWorksheet.Columns("B")(i).DisplayText.Trim().ToString, _
                                         AmountContribution)
                    Next

                    ' combinedDt keeps the rows from every earlier file. Clearing lodgeData and
                    ' copying all of combinedDt again leaves lodgeData holding each file read so
                    ' far, each row once.
                    lodgeData.Rows.Clear()
                    For i As Integer = 0 To combinedDt.Rows.Count - 1
                        Dim newRow As DataRow
                        newRow = lodgeData.NewRow()
                        newRow("ProductCode") = combinedDt(i)("ProductCode")
                        newRow("AccPolicyNo") = combinedDt(i)("AccPolicyNo")
                        newRow("CommissionAmount") = combinedDt(i)("CommissionAmount")
                        newRow("ClientName") = combinedDt(i)("ClientName")
                        newRow("EffectiveDate") = combinedDt(i)("EffectiveDate")
                        newRow("UploadFileName") = combinedDt(i)("UploadFileName")
                        newRow("SubProductID") = combinedDt(i)("SubProductID")
                        newRow("RecordType") = combinedDt(i)("RecordType")
                        newRow("ContributionAmount") = combinedDt(i)("ContributionAmount")
                        lodgeData.Rows.Add(newRow)
                    Next
                Catch ex As Exception
                    ' The error is shown and the loop moves to the next selected file.
                    XtraMessageBox.Show("Error happened when loading file : " & ExcelFilePath & ", ErrorMsg=" & ex.Message)
                End Try
            Next
            Call LoadGrid()

            Exit Sub
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' True closes any wait form that is open and then shows FormProcessing over this form, so at
    ''' most one is open at a time. False only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Works on the wait form opened by ShowWaitForm(True), so it must be called after that. The
    ''' description always ends with " Please wait...", and with the default empty description it is
    ''' just that phrase with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
