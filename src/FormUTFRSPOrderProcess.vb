' Loads a pipe-delimited RSP file and previews it in a grid, with one preview row for each plan
' record that a lookup on the row's payment reference returns. It then sends the preview and the
' untouched file content to a service batch call. The path picker enables the upload/preview
' button, and the preview step fills the grid and keeps a full copy of the file in
' _rawUploadFileDt. Save reads the grid's data source, validates it, and submits both tables with
' the business date and default date, so a preview must run before a save. A separate button runs
' an integration function that sends queued API items again.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Common
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports FendarenCommonLib
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarUTF
Imports FendarenServiceRef.RS_SDFCommon

Public Class FormUTFRSPOrderProcess

    Private dtCapital As New DataTable
    ''' <summary>
    ''' Captured once when the form is created, then passed as the business date on every save from
    ''' this form instance.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.g_dtSysNow
    Private DTImportFileMap As New DsProUTFFo.TrnImportFileMapDataTable
    Private DTIMPUpdate As New DsProUTFFo.TrnImportFileMapDataTable
    ''' <summary>
    ''' Passed unchanged to the batch service call as its default-date argument.
    ''' </summary>
    Public g_dtDefaultDate As Date = ConvertStrToDate("01-Jan-3000 00:00:00")
    ''' <summary>
    ''' Full file content, including the first and last lines. It is set only by a preview that gets
    ''' past the existence and row-count checks, and save refuses to run without it.
    ''' </summary>
    Private _rawUploadFileDt As DataTable

    Private Sub ButtonEditPath_Click(sender As Object, e As EventArgs) Handles ButtonEditPath.Click
        Try
            Using fileDialog As New OpenFileDialog()
                fileDialog.Filter = "Text Files|*.txt|All files (*.*)|*.*"
                fileDialog.Multiselect = False
                fileDialog.Title = "Select file"

                If fileDialog.ShowDialog() = DialogResult.OK Then
                    ButtonEditPath.Text = fileDialog.FileName
                End If
            End Using

            ' Runs whether or not the dialog was confirmed, so cancelling keeps any earlier path
            ' and leaves the button enabled for it.
            btnUploadNPreview.Enabled = Not String.IsNullOrWhiteSpace(ButtonEditPath.Text)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUploadNPreview.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading preview")

            ' Clears the old preview and disables save first, so a stale preview cannot be saved
            ' if this run fails or returns early.
            BtnSave.Enabled = False
            gcUploaded.DataSource = Nothing
            gvUploadedTrn.RefreshData()

            Dim filePath As String = ButtonEditPath.Text
            ' The early Returns still go through Finally, which closes the wait form.
            If Not File.Exists(filePath) Then
                MessageBox.Show("File does not exist.", MYLanguage.Str_Error,
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Read uploaded file using pipe-delimited parsing, 191 columns
            Dim dtFile As DataTable = ReadPipeDelimitedFile(filePath, 191)

            ' Two or fewer lines can only be the first and last lines. For example, a three-line
            ' file leaves one transaction once both are removed.
            If dtFile.Rows.Count <= 2 Then
                MessageBox.Show("File does not contain valid transaction rows.", MYLanguage.Str_Error,
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Keep raw file content.
            dtFile.TableName = "dtRawUploadFile"
            ' Copied before trimming, so the service receives every line exactly as read, with
            ' numbered and renamed columns.
            _rawUploadFileDt = dtFile.Copy()
            _rawUploadFileDt.TableName = "dtRawUploadFile"

            ' Remove last row and first row
            dtFile.Rows.RemoveAt(dtFile.Rows.Count - 1)
            dtFile.Rows.RemoveAt(0)

            ' Rename UI display columns
            RenameUploadColumns(dtFile)

            ' Build UI preview datatable: Column 1 to 191 + RSP/Product added fields
            Dim dtPreview As DataTable = BuildPreviewDataTable()

            ' Prepare final preview datatable
            For Each dr As DataRow In dtFile.Rows
                ' Get actual RSP detail from DB using Reference No.
                Dim dtRSPData As RS_SDFCommon.dsSDFCommon.spGetRSPDataDataTable =
                    FendarenServices.SDFCommonService.GetRSPDataByClientBankNo(CStr(dr("PayRefNo")))

                For Each drSP As DataRow In dtRSPData.Rows
                    Dim newRow As DataRow = dtPreview.NewRow()

                    ' Copy raw file columns 1 until 49 first
                    CopyOriginalColumns(dr, newRow, 1, 49)


                    ' Set remaining columns until 190 to blank only
                    For colIndex As Integer = 50 To 190
                        ' Column 191 is not touched here because it carries the Status name and is
                        ' filled below.
                        newRow(colIndex.ToString()) = ""
                    Next

                    ' Finally overwrite RSP-specific mapping
                    newRow("RSPNo") = drSP("RSP_No")
                    newRow("RegPayAmt") = drSP("RSP_Amt")
                    newRow("PayCurr") = dr("PayCurr")
                    newRow("RSPDate") = dr("RSPDate")
                    newRow("PayRefNo") = dr("PayRefNo")
                    newRow("SwiftCode") = dr("SwiftCode")
                    newRow("qBankAccNo") = dr("qBankAccNo")
                    newRow("FundName") = dr("FundName")
                    newRow("Status") = dr("Status")
                    newRow("qFundPortfolioCode") = drSP("Client_Code")
                    newRow("qUTFStockCode") = drSP("Fund_ID")
                    newRow("RSPType") = drSP("RSP_Type")
                    newRow("RSPChargePerc") = drSP("RSP_Charge_Percentage")
                    newRow("RSPChargeAmt") = drSP("RSP_Charge_Amount")


                    dtPreview.Rows.Add(newRow)
                Next
            Next

            gcUploaded.DataSource = dtPreview
            ' Sizes the columns to their content after binding; this assumes the grid's focused
            ' view is a GridView.
            CType(gcUploaded.FocusedView, GridView).BestFitColumns()
            ' Save becomes available only when at least one preview row was produced.
            BtnSave.Enabled = dtPreview.Rows.Count > 0

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Turns every line into a row, including the first and last. Fields beyond columnCount are
    ''' dropped and missing fields stay DBNull. For example, a 5-field line fills columns "1" to "5"
    ''' and leaves "6" to "191" null.
    ''' </summary>
    Private Function ReadPipeDelimitedFile(filePath As String, columnCount As Integer) As DataTable
        Dim dt As DataTable = CreateNumberedColumnTable(columnCount)

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filePath)
            parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            parser.Delimiters = New String() {"|"}

            Do While Not parser.EndOfData
                Dim fields() As String = parser.ReadFields()
                Dim dr As DataRow = dt.NewRow()

                ' Math.Min keeps a line with more fields than columnCount from indexing past the
                ' table's columns.
                For i = 0 To Math.Min(fields.Length, columnCount) - 1
                    dr(i) = fields(i)
                Next

                dt.Rows.Add(dr)
            Loop
        End Using

        Return dt
    End Function

    ''' <summary>
    ''' Column names are the strings "1" to columnCount, so callers address positions by name rather
    ''' than by zero-based index.
    ''' </summary>
    Private Function CreateNumberedColumnTable(columnCount As Integer) As DataTable
        Dim dt As New DataTable()

        For i = 1 To columnCount
            dt.Columns.Add(i.ToString())
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Shared by the file table and the preview table, so the same positions get the same names in
    ''' both. It requires at least 191 numbered columns, or the lookup of a missing name fails.
    ''' </summary>
    Private Sub RenameUploadColumns(dt As DataTable)
        dt.Columns("4").ColumnName = "RSPNo"
        dt.Columns("5").ColumnName = "RegPayAmt"
        dt.Columns("7").ColumnName = "PayCurr"
        dt.Columns("9").ColumnName = "RSPDate"
        dt.Columns("11").ColumnName = "PayRefNo"
        dt.Columns("14").ColumnName = "SwiftCode"
        dt.Columns("16").ColumnName = "qBankAccNo"
        dt.Columns("19").ColumnName = "FundName"
        dt.Columns("191").ColumnName = "Status"
    End Sub

    Private Function BuildPreviewDataTable() As DataTable
        ' 191 positional columns plus the five lookup columns added below, 196 in total.
        Dim dtPreview As DataTable = CreateNumberedColumnTable(191)
        RenameUploadColumns(dtPreview)

        ' Add extra preview columns only; do not add UploadTxt
        dtPreview.Columns.Add("RSPType", GetType(String))
        dtPreview.Columns.Add("qFundPortfolioCode", GetType(String))
        dtPreview.Columns.Add("qUTFStockCode", GetType(String))
        dtPreview.Columns.Add("RSPChargePerc", GetType(String))
        dtPreview.Columns.Add("RSPChargeAmt", GetType(String))

        Return dtPreview
    End Function
    Private Sub CopyOriginalColumns(sourceRow As DataRow, targetRow As DataRow, startCol As Integer, endCol As Integer)
        For colIndex As Integer = startCol To endCol
            Dim colName As String = colIndex.ToString()

            ' The Contains checks make renamed positions, and any number outside either table, a
            ' silent no-op.
            If sourceRow.Table.Columns.Contains(colName) AndAlso targetRow.Table.Columns.Contains(colName) Then
                targetRow(colName) = sourceRow(colName)
            End If
        Next
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Processing RSP transactions")

            BtnSave.Enabled = False
            LblStatus.Text = "Processing..."

            ' Works on a detached copy, so renaming the table and validating it leave the grid's
            ' own data source untouched.
            Dim dtUploaded As DataTable = GetUploadedDataTable()

            If dtUploaded Is Nothing OrElse dtUploaded.Rows.Count = 0 Then
                MessageBox.Show("No uploaded data found.", MYLanguage.Str_Error,
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                BtnSave.Enabled = True
                LblStatus.Text = "Uploaded: 0 record(s)"
                Return
            End If

            If _rawUploadFileDt Is Nothing OrElse _rawUploadFileDt.Rows.Count = 0 Then
                MessageBox.Show("Original upload file content is missing. Please upload preview again.", MYLanguage.Str_Error,
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                BtnSave.Enabled = True
                LblStatus.Text = "Upload failed."
                Return
            End If

            ' Validate required columns before processing
            ValidateUploadedData(dtUploaded)

            ' Prepare datatables, then call web service
            dtUploaded.TableName = "dtUploadedRSP"
            ' Both tables are named before the call; these names go to the service along with the
            ' data.
            _rawUploadFileDt.TableName = "dtRawUploadFile"

            Dim bIsProcessSuccess As Boolean = FendarenServices.RadarUTFService.ProcessRSPUploadBatch(
                dtUploaded,
                _rawUploadFileDt,
                dtBizDate,
                g_dtDefaultDate)

            ' A False result is turned into an exception so it follows the same failure path as a
            ' thrown error.
            If Not bIsProcessSuccess Then
                Throw New Exception("RSP upload processing failed.")
            End If

            LblStatus.Text = "Uploaded: " & dtUploaded.Rows.Count.ToString() & " record(s)"
            ' Closed here so the wait form does not sit over the success message. Catch and
            ' Finally close it again.
            ShowWaitForm(False)

            MessageBox.Show("Data Successfully Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            ShowWaitForm(False)

            ' This marker in the message means the database step finished but API sending did not.
            ' Save stays disabled so the same batch is not submitted twice, and the user is sent
            ' to the separate Send API button.
            If ex.Message.Contains("RSP_DB_DONE_API_FAILED") Then
                BtnSave.Enabled = False
                LblStatus.Text = "Uploaded: " & gvUploadedTrn.RowCount.ToString() & " record(s)"

                MessageBox.Show("Data successfully saved, but API sending failed. Please retry API sending.",
                            "Saved - API Failed",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)

                Me.Close()
                Return
            End If

            ' Any other failure leaves the preview in place and re-enables save so the user can
            ' retry.
            BtnSave.Enabled = True
            LblStatus.Text = "Upload failed."

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        Finally
            ShowWaitForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Returns Nothing when no preview has been bound. A DataView source yields only the rows the
    ''' view exposes, while a DataTable source is copied whole.
    ''' </summary>
    Private Function GetUploadedDataTable() As DataTable
        If gcUploaded.DataSource Is Nothing Then
            Return Nothing
        ElseIf TypeOf gcUploaded.DataSource Is DataTable Then
            Return DirectCast(gcUploaded.DataSource, DataTable).Copy()
        ElseIf TypeOf gcUploaded.DataSource Is DataView Then
            Return DirectCast(gcUploaded.DataSource, DataView).ToTable()
        Else
            Throw New Exception("Invalid uploaded data source.")
        End If
    End Function
    ''' <summary>
    ''' Checks that all 13 required columns exist, then checks each row in order and stops at the
    ''' first problem. Error messages use 1-based row numbers.
    ''' </summary>
    Private Sub ValidateUploadedData(dtUploaded As DataTable)
        Dim requiredCols() As String = {
        "RSPType", "Status", "qFundPortfolioCode", "qUTFStockCode",
        "FundName", "RSPNo", "RegPayAmt", "PayCurr", "qBankAccNo",
        "SwiftCode", "RSPDate", "RSPChargeAmt", "RSPChargePerc"
    }

        For Each colName In requiredCols
            If Not dtUploaded.Columns.Contains(colName) Then
                Throw New Exception("Missing required column: " & colName)
            End If
        Next

        For rowIndex As Integer = 0 To dtUploaded.Rows.Count - 1
            Dim dr As DataRow = dtUploaded.Rows(rowIndex)

            ' Each of the four fields must be non-null and must not be whitespace only.
            If IsDBNull(dr("RSPNo")) OrElse dr("RSPNo").ToString().Trim() = "" Then
                Throw New Exception("RSPNo is empty at row " & (rowIndex + 1).ToString())
            End If

            If IsDBNull(dr("RSPType")) OrElse dr("RSPType").ToString().Trim() = "" Then
                Throw New Exception("RSPType is empty at row " & (rowIndex + 1).ToString())
            End If

            If IsDBNull(dr("Status")) OrElse dr("Status").ToString().Trim() = "" Then
                Throw New Exception("Status is empty at row " & (rowIndex + 1).ToString())
            End If

            If IsDBNull(dr("RSPDate")) OrElse dr("RSPDate").ToString().Trim() = "" Then
                Throw New Exception("RSPDate is empty at row " & (rowIndex + 1).ToString())
            End If

            ' The parsed value is not used. ParseExact is there to reject any RSPDate that is not
            ' exactly eight digits in day, month, four-digit-year order, by throwing and aborting
            ' the save.
            Dim dtRSPDate As Date = Date.ParseExact(dr("RSPDate").ToString(), "ddMMyyyy", Globalization.CultureInfo.InvariantCulture)
        Next
    End Sub
    Private Sub BtnSaveApi_Click(sender As Object, e As EventArgs) Handles btnSaveApi.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Sending RSP API")

            ' Runs the named integration function. The message that follows does not report
            ' per-record results, which is why it points the user to the queue or audit log.
            FendarenServices.SecurityService.ExecuteIntegrationFunction("MIDENO-PROCESSQUEUEAPI_RSPORDER")

            ShowWaitForm(False)

            MessageBox.Show("RSP API send process completed. Please check API queue/audit log for failed records.",
                        "API Sent",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Save stays disabled until a preview produces rows.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Initialize()
        BtnSave.Enabled = False
    End Sub

    Private Sub Initialize()
        Try
            LblStatus.Text = "Uploaded: 0 record(s)"
            ApplyUIText()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub ApplyUIText()
        Dim oLang As Class_EN_US = MYLanguage

        grpTransactionsUpload.Text = oLang.Hdr_TransactionsUpload
        BtnSave.Text = oLang.Btn_Save
        ' This caption is fixed text, while the other captions come from the language object.
        btnSaveApi.Text = "Send API"
        btnUploadNPreview.Text = oLang.Btn_UploadNPreview
        LblUploadPath.Text = oLang.Lbl_UploadPath

        oLang = Nothing
    End Sub

    ''' <summary>
    ''' Closes any open wait form before showing a new one, so repeated True calls do not stack.
    ''' False only closes the form, and save calls it several times along one path.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                ' Show the wait form
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Meant to be called after ShowWaitForm(True), since it updates the default wait form's
    ''' caption and appends " Please wait..." to the description.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
