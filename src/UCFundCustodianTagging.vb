' Lists fund-to-custodian taggings in a grid and maintains them through a dialog form, a service
' delete, a spreadsheet batch upload and a template download. Every change path reloads the grid
' through FillGrid, which is the single point that reads the taggings from the lookup service. The
' batch upload runs in strict stages: it reads the sheet, checks blanks and flags, checks codes
' against reference lists, checks for duplicates, and only then saves every staged row in one
' service call. All handlers send exceptions to the exception policy and rethrow only when the
' policy asks for it.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports FendarenServiceRef
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports DevExpress.Pdf
Imports DevExpress.Spreadsheet
Imports System.Globalization

Public Class UCFundCustodianTagging

    ''' <summary>
    ''' Columns are added before the first FillGrid so that their field names match the fields of
    ''' the lookup table bound by FillGrid. The toolbar item at index 8 is hidden only after the
    ''' grid is filled.
    ''' </summary>
    Private Sub UCCustodianList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            GridUC1._AddColumn("Fund Code", "qFundCode", 100, True)
            GridUC1._AddColumn("Product Type", "qProductType", 100, True)
            GridUC1._AddColumn("Local Custodian Number", "LocCustodianNo", 100, True)
            GridUC1._AddColumn("Foreign Custodian Number", "ForCustodianNo", 100, True)
            GridUC1._AddColumn("Local Waiver Flag", "LocWaiverFlag", 100, True)
            GridUC1._AddColumn("Foreign Waiver Flag", "ForWaiverFlag", 100, True)
            FillGrid()

            GridUC1._ToolBar.Items(8).Visible = False

        Catch ex As Exception
            ' HandleException returns True when the "PresentationPolicy" wants the exception
            ' rethrown. A bare Throw keeps the original stack trace. Every Catch block in this
            ' class follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Raised by the grid control when it requests a refresh. It reuses the same FillGrid that runs
    ''' after every change.
    ''' </summary>
    Private Sub GridUC1__FillGrid() Handles GridUC1._FillGrid
        Try

            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__NewRecord() Handles GridUC1._NewRecord
        Try
            ' No keys are set on the form, so it opens as a new record. The grid reloads after the
            ' dialog closes, whatever the dialog result.
            Dim Formx As New FormFundCustodianTaggingSDF
            Formx.ShowDialog()
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__EditRecord() Handles GridUC1._EditRecord
        Try
            ' A negative handle means no data row is focused, so there is nothing to edit.
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub

            Dim Formx As New FormFundCustodianTaggingSDF
            ' The fund code and product type pair identifies a tagging. The same pair drives the
            ' delete call and the duplicate check in the batch upload.
            Formx.SetFundCode(GridUC1._GridView.GetFocusedRowCellValue("qFundCode"))
            Formx.SetProductType(GridUC1._GridView.GetFocusedRowCellValue("qProductType"))
            Formx.ShowDialog()
            FillGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUC1__DeleteRecord() Handles GridUC1._DeleteRecord
        Try
            If GridUC1._GridView.FocusedRowHandle < 0 Then Exit Sub

            ' The service delete runs only on Yes. It deletes by the focused row's fund code and
            ' product type, then the grid reloads.
            If MessageBox.Show("Confirm Delete Fund Custodian Tagging Details?", MYLanguage.Hdr_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Call FendarenServices.SDFCPService.DeleteFundCustodianTagging(GridUC1._GridView.GetFocusedRowCellValue("qFundCode"), GridUC1._GridView.GetFocusedRowCellValue("qProductType"))
                MessageBox.Show(MYLanguage.Str_SuccessfullyDeleted, MYLanguage.Str_DeleteDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads all six tagging fields from the lookup service and rebinds the grid. It tries to
    ''' keep the previously focused row position.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Dim dv As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim lastRowHandle As Integer
            ' The field list is one pipe-separated string in the same order as the grid columns,
            ' followed by the table name. The remaining arguments are Nothing.
            dv = FendarenServices.UtilityService.GetLookUpData("qFundCode|qProductType|LocCustodianNo|ForCustodianNo|LocWaiverFlag|ForWaiverFlag", "aaAAAFundCustodianTaggingSdf", Nothing, Nothing, Nothing, Nothing)
            ' The focused handle is read before rebinding and reapplied afterwards. This restores
            ' the row position, not necessarily the same record, after an edit or delete.
            lastRowHandle = GridUC1._GridView.FocusedRowHandle
            GridUC1._Grid.DataSource = dv
            If lastRowHandle >= 0 Then
                Try
                    ' If reapplying the old handle throws, the exception is discarded and the grid
                    ' keeps the newly bound data.
                    GridUC1._GridView.FocusedRowHandle = lastRowHandle
                Catch Exx As Exception

                End Try
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Try
            ' The upload is refused before any file is opened unless the current user holds the
            ' "btnFCTBatchUpload" item permission.
            If Not FendarenServices.SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "btnFCTBatchUpload") Then
                MsgBox("Insufficient Rights To Batch Upload", MsgBoxStyle.Exclamation, "Fund Custodian Tagging Batch Upload")
                Exit Sub
            End If

            ' The Using blocks dispose the workbook and the dialog on every exit, including each
            ' Exit Sub in the validation steps below.
            Using Workbook As New DevExpress.Spreadsheet.Workbook

            Using openFileDialog1 As New OpenFileDialog
            Dim workbookPath As String

            openFileDialog1.ShowDialog()
            ' An empty FileName means no file was chosen. Nothing is read in that case, but the
            ' grid still reloads after the Using blocks.
            If openFileDialog1.FileName <> "" Then

                workbookPath = openFileDialog1.FileName
                Dim dsu As New RS_SDFCP.dsSDFCP.aaAAAFundCustodianTaggingSdfDataTable
                Workbook.LoadDocument(workbookPath)
                ' The culture is set after loading, so the DisplayText values read below are
                ' formatted with the user's current culture.
                Workbook.Options.Culture = CultureInfo.CurrentCulture

                With Workbook

                    Dim lastRow As Integer
                    Dim firstRow As Integer = 0
                    Dim i As Integer = 1

                    Dim j As Integer = 1
                    Dim Options As SearchOptions = New DevExpress.Spreadsheet.SearchOptions

                    Options.SearchBy = SearchBy.Rows
                    Options.SearchIn = SearchIn.Values
                    Options.MatchEntireCellContents = True


                    '**********************
                    'Getting last row
                    '***

                    firstRow = 1
                    ' Item indices are zero-based: index 0 is the header, firstRow 1 is sheet row
                    ' 2, and j = firstRow starts the scan at sheet row 2.
                    j = firstRow

                    'if first cell is empty means end of row
                    Do While .Worksheets.ActiveWorksheet.Columns("A").Item(j).DisplayText.Trim.ToString() <> ""    'lastrow = last row number
                        ' j stops at the first index whose column A text is blank after trimming.
                        ' A blank A cell therefore marks the end of data, and rows after a gap are
                        ' never read.
                        j = j + 1
                    Loop

                    ' Example: with a header in sheet row 1 and data in sheet rows 2 to 4, indices
                    ' 1 to 3 are non-blank and index 4 is blank. That gives lastRow = 4, and the
                    ' loop below reads indices 1 to 3.
                    lastRow = j   'row end point. Last row plus 1 (because empty row)

                    ' lastRow equal to firstRow means column A of sheet row 2 was already blank.
                    If lastRow = firstRow Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                        Exit Sub  'no data
                    End If

                    Dim dt_Fund As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                    Dim dt_ProductType As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                    Dim dt_Custodian As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable

                    ' The reference lists are fetched once, before validation. Every code in the
                    ' file is then checked in memory against them.
                    dt_Fund = FendarenServices.UtilityService.GetDynamicData("select qFundCode, FundPrefix, FundCurrency from aaAAAFundSdf")
                    dt_ProductType = FendarenServices.UtilityService.GetDynamicData("SELECT qProductType FROM aaAAAProductTypeSdf")
                    dt_Custodian = FendarenServices.UtilityService.GetDynamicData("SELECT DISTINCT CustodianAccNo FROM aaAAACustodianAccDetailSdf")

                    ' This staging table collects the parsed rows. RowNum holds the 1-based sheet
                    ' row, so index 1 becomes row 2 in error messages. The waiver flag columns are
                    ' Integer, so the flag text is converted when each row is added.
                    Dim itemTable As New DataTable
                    itemTable.Columns.Add("RowNum", GetType(Long))
                    itemTable.Columns.Add("qFundCode", GetType(String))
                    itemTable.Columns.Add("qProductType", GetType(String))
                    itemTable.Columns.Add("LocCustodianNo", GetType(String))
                    itemTable.Columns.Add("ForCustodianNo", GetType(String))
                    itemTable.Columns.Add("LocWaiverFlag", GetType(Integer))
                    itemTable.Columns.Add("ForWaiverFlag", GetType(Integer))

                    ' loop1 runs over item indices firstRow to lastRow - 1, which covers only the
                    ' data rows found by the scan.
                    For loop1 As Integer = firstRow To lastRow - 1  'from 2nd row until end of file row

                        ' Any blank cell from A to F aborts the whole upload, so nothing from the
                        ' file is saved. Column A cannot be blank here because the scan stopped at
                        ' the first blank A cell.
                        If Workbook.Worksheets.ActiveWorksheet.Columns("A").Item(loop1).DisplayText.Trim.ToString() = "" Or Workbook.Worksheets.ActiveWorksheet.Columns("B").Item(loop1).DisplayText.Trim.ToString() = "" Or Workbook.Worksheets.ActiveWorksheet.Columns("C").Item(loop1).DisplayText.Trim.ToString() = "" Or Workbook.Worksheets.ActiveWorksheet.Columns("D").Item(loop1).DisplayText.Trim.ToString() = "" Or Workbook.Worksheets.ActiveWorksheet.Columns("E").Item(loop1).DisplayText.Trim.ToString() = "" Or Workbook.Worksheets.ActiveWorksheet.Columns("F").Item(loop1).DisplayText.Trim.ToString() = "" Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Please make sure columns between A and F is not blank or empty")
                            Exit Sub
                        End If

                        ' Both waiver flags must equal 0 or 1. A single row with any other value
                        ' aborts the upload.
                        If (Not (Workbook.Worksheets.ActiveWorksheet.Columns("E").Item(loop1).DisplayText.Trim.ToString() = 0) And Not (Workbook.Worksheets.ActiveWorksheet.Columns("E").Item(loop1).DisplayText.Trim.ToString() = 1)) _
                            Or (Not (Workbook.Worksheets.ActiveWorksheet.Columns("F").Item(loop1).DisplayText.Trim.ToString() = 0) And Not (Workbook.Worksheets.ActiveWorksheet.Columns("F").Item(loop1).DisplayText.Trim.ToString() = 1)) Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Please make sure columns E and F is either 0 or 1")
                            Exit Sub
                        End If

                        'insert rows into table - Items
                        itemTable.Rows.Add(loop1 + 1, Workbook.Worksheets.ActiveWorksheet.Columns("A").Item(loop1).DisplayText.Trim.ToString(), Workbook.Worksheets.ActiveWorksheet.Columns("B").Item(loop1).DisplayText.Trim.ToString(), Workbook.Worksheets.ActiveWorksheet.Columns("C").Item(loop1).DisplayText.Trim.ToString(), Workbook.Worksheets.ActiveWorksheet.Columns("D").Item(loop1).DisplayText.Trim.ToString(), Workbook.Worksheets.ActiveWorksheet.Columns("E").Item(loop1).DisplayText.Trim.ToString(), Workbook.Worksheets.ActiveWorksheet.Columns("F").Item(loop1).DisplayText.Trim.ToString())

                    Next

                    'validate fund code
                    Dim singletable = (From table1 In itemTable
                                       Where Not (Aggregate table2 In dt_Fund Into Any(table1.Field(Of String)("qFundCode") = table2.Field(Of String)("qFundCode")))
                                       Select table1)

                    ' singletable holds the staging rows whose fund code equals no qFundCode in
                    ' the fund list. The comparison uses the trimmed cell text.
                    Dim dt_error_Fund As New DataTable

                    ' CopyToDataTable throws on an empty sequence, so it runs only when invalid
                    ' rows exist. Otherwise the empty table skips the report. ToTable(False, ...)
                    ' keeps just the code and row number columns.
                    If singletable.Count > 0 Then
                        dt_error_Fund = singletable.CopyToDataTable.DefaultView.ToTable(False, "qFundCode", "RowNum")
                    End If

                    If dt_error_Fund.Rows.Count > 0 Then
                        Dim strRowNum As String = ""
                        For i = 0 To dt_error_Fund.Rows.Count - 1
                            ' Example: invalid codes X on row 3 and Y on row 7 build "3 - Fund
                            ' Code:  X, 7 - Fund Code:  Y". The IIf leaves out the separator after
                            ' the last entry.
                            strRowNum &= dt_error_Fund(i)("RowNum") & " - Fund Code:  " & dt_error_Fund(i)("qFundCode") & IIf(i = dt_error_Fund.Rows.Count - 1, "", ", ")
                        Next
                        DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidFundCode & strRowNum)
                        ' Validation stops at the first category with errors, in the order fund
                        ' code, product type, local custodian, foreign custodian. A later category
                        ' is reported only once the earlier ones pass.
                        Exit Sub
                    End If

                    'validate Product Type
                    Dim singletable1 = (From table1 In itemTable
                                        Where Not (Aggregate table2 In dt_ProductType Into Any(table1.Field(Of String)("qProductType") = table2.Field(Of String)("qProductType")))
                                        Select table1)

                    ' Product types get the same treatment: unmatched rows are projected to
                    ' product type and row number, listed, and the upload stops.
                    Dim dt_error_Type As New DataTable

                    If singletable1.Count > 0 Then
                        dt_error_Type = singletable1.CopyToDataTable.DefaultView.ToTable(False, "qProductType", "RowNum")
                    End If

                    If dt_error_Type.Rows.Count > 0 Then
                        Dim strRowNum As String = ""
                        For i = 0 To dt_error_Type.Rows.Count - 1
                            strRowNum &= dt_error_Type(i)("RowNum") & " - Product Type: " & dt_error_Type(i)("qProductType") & IIf(i = dt_error_Type.Rows.Count - 1, "", ", ")
                        Next
                        DevExpress.XtraEditors.XtraMessageBox.Show("Invalid Product Type found at row " & strRowNum)
                        Exit Sub
                    End If

                    'validate Local Custodian
                    Dim singletable2 = (From table1 In itemTable
                                        Where Not (Aggregate table2 In dt_Custodian Into Any(table1.Field(Of String)("LocCustodianNo") = table2.Field(Of String)("CustodianAccNo")))
                                        Select table1)

                    ' Local custodian numbers are matched against the distinct custodian account
                    ' numbers. Foreign numbers are checked against the same list next.
                    Dim dt_error_LCode As New DataTable

                    If singletable2.Count > 0 Then
                        dt_error_LCode = singletable2.CopyToDataTable.DefaultView.ToTable(False, "LocCustodianNo", "RowNum")
                    End If

                    If dt_error_LCode.Rows.Count > 0 Then
                        Dim strRowNum As String = ""
                        For i = 0 To dt_error_LCode.Rows.Count - 1
                            strRowNum &= dt_error_LCode(i)("RowNum") & " - Local Custodian Number: " & dt_error_LCode(i)("LocCustodianNo") & IIf(i = dt_error_LCode.Rows.Count - 1, "", ", ")
                        Next
                        DevExpress.XtraEditors.XtraMessageBox.Show("Invalid Local Custodian Number found at Row : " & strRowNum)
                        Exit Sub
                    End If

                    'validate Foreign Custodian
                    Dim singletable3 = (From table1 In itemTable
                                        Where Not (Aggregate table2 In dt_Custodian Into Any(table1.Field(Of String)("ForCustodianNo") = table2.Field(Of String)("CustodianAccNo")))
                                        Select table1)

                    ' Only reached when fund codes, product types and local custodians all
                    ' matched.
                    Dim dt_error_FCode As New DataTable

                    If singletable3.Count > 0 Then
                        dt_error_FCode = singletable3.CopyToDataTable.DefaultView.ToTable(False, "ForCustodianNo", "RowNum")
                    End If

                    If dt_error_FCode.Rows.Count > 0 Then
                        Dim strRowNum As String = ""
                        For i = 0 To dt_error_FCode.Rows.Count - 1
                            strRowNum &= dt_error_FCode(i)("RowNum") & " - Foreign Custodian Number: " & dt_error_FCode(i)("ForCustodianNo") & IIf(i = dt_error_FCode.Rows.Count - 1, "", ", ")
                        Next
                        DevExpress.XtraEditors.XtraMessageBox.Show("Invalid Foreign Custodian Number found at Row : " & strRowNum)
                        Exit Sub
                    End If

                    ' Rows are compared with saved taggings and with the rows already taken from
                    ' the file.
                    For i = 0 To itemTable.Rows.Count - 1

                        ' Each staged row is first checked against saved taggings, then against
                        ' rows already staged from this file. The first duplicate stops the upload
                        ' before anything is sent.
                        Dim dt_CheckExist As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                        ' The filter text doubles single quotes in both key values so that a quote
                        ' inside a code does not end the string literal. Any saved tagging with
                        ' the same pair aborts the upload.
                        If (FendarenServices.UtilityService.GetLookUpData("qFundCode|qProductType|LocCustodianNo|ForCustodianNo", "aaAAAFundCustodianTaggingSdf", "", " qFundCode = '" & Replace(itemTable(i)("qFundCode").ToString, "'", "''") & "' and qProductType = '" & Replace(itemTable(i)("qProductType").ToString, "'", "''") & "'", Nothing, Nothing)).Rows.Count > 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Fund and Custodian Tagging exist. Fund Code: " & itemTable(i)("qFundCode") & ". Product Type: " & itemTable(i)("qProductType") & ".")
                            Exit Sub
                        ElseIf dsu.Select("qFundCode = '" & Replace(itemTable(i)("qFundCode").ToString, "'", "''") & "' and qProductType = '" & Replace(itemTable(i)("qProductType").ToString, "'", "''") & "'").Length > 0 Then
                            ' dsu holds only the rows accepted earlier in this loop. If sheet rows
                            ' 2 and 5 both carry the same fund code and product type, the row 5
                            ' entry is reported.
                            DevExpress.XtraEditors.XtraMessageBox.Show("Fund and Custodian Tagging repeated in file. Fund Code: " & itemTable(i)("qFundCode") & ". Product Type: " & itemTable(i)("qProductType") & ".")
                            Exit Sub
                        Else
                            ' Each accepted row copies the six sheet values. It is stamped with
                            ' the time from the utility service and with the current user's ID,
                            ' then staged in dsu.
                            Dim doFundCustodianTagging As RS_SDFCP.dsSDFCP.aaAAAFundCustodianTaggingSdfRow
                            doFundCustodianTagging = dsu.NewRow
                            doFundCustodianTagging("qFundCode") = itemTable(i)("qFundCode")
                            doFundCustodianTagging("qProductType") = itemTable(i)("qProductType")
                            doFundCustodianTagging("LocCustodianNo") = itemTable(i)("LocCustodianNo")
                            doFundCustodianTagging("ForCustodianNo") = itemTable(i)("ForCustodianNo")
                            doFundCustodianTagging("LocWaiverFlag") = itemTable(i)("LocWaiverFlag")
                            doFundCustodianTagging("ForWaiverFlag") = itemTable(i)("ForWaiverFlag")
                            doFundCustodianTagging("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
                            doFundCustodianTagging("KeyInBy") = SecurityManager.CurrentUser.U_ID
                            dsu.Rows.Add(doFundCustodianTagging)

                        End If

                    Next

                    ' Reached only when every row passed every check. All staged rows go to the
                    ' service in a single call.
                    FendarenServices.SDFCPService.UpdateFundCustodianTagging(dsu)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Batch Upload Fund Custodian Tagging Save Successfully.", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End With

            End If
            End Using
            End Using

            ' Runs after a successful save or when no file was chosen. Every validation Exit Sub
            ' leaves before this line, so the grid is not reloaded in those cases.
            FillGrid()

        Catch ex As Exception
            GC.Collect()
            GC.WaitForPendingFinalizers()

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnDownloadTemplate_Click(sender As Object, e As EventArgs) Handles btnDownloadTemplate.Click
        Try
            ' sPath joins this local report directory with the same file name passed to the
            ' download, and it is checked for read access before Excel opens it.
            Dim sReportPath = getLocalReportDirectory()

            Call DownloadExcelFileFromServerFolder("Fund Custodian Tagging Batch Upload.xlsx")

            Dim sPath = sReportPath + "\" & "Fund Custodian Tagging Batch Upload.xlsx"
            Dim sMessage As String = ""

            ' CheckFileAccess fills sMessage when the file cannot be read with mode "R". That
            ' message is shown and Excel is not started.
            If Not ModGeneral.CheckFileAccess(sPath, "R", sMessage) Then
                MessageBox.Show(sMessage, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' A new Excel instance opens the template with every optional Open argument left
            ' missing. It is then shown maximized, and nothing here closes or releases it.
            Dim APP_EXCEL As New Microsoft.Office.Interop.Excel.Application

            'http://msdn.microsoft.com/en-us/library/aa206003(v=office.10).aspx  for open parameter
            APP_EXCEL.Workbooks.Open(sPath, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)

            APP_EXCEL.Visible = True
            APP_EXCEL.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
