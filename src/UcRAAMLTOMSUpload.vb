' Lets a user download an Excel template for AML TOMS transaction records, load a filled workbook
' into a grid for checking, and send the checked rows to a processing service. The Generate button
' builds a one-row sample DataTable and writes it to a new workbook through AddNewSheet,
' WriteHeader and ConvertDTToArray. Batch Upload opens a chosen workbook, reads its "TOMSUpload"
' sheet row by row into a table shaped by AddDTColumn, has the service check it, sorts rows with
' messages first and binds the result to the grid. The grid's DataSource carries the data from
' Batch Upload to Upload, which refuses to send if any row still has a message.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO
Public Class UcRAAMLTOMSUpload
    ''' <summary>
    ''' Read once when the control is constructed and stamped as keyindate on every imported row, so
    ''' all rows carry this date, not the date at import time.
    ''' </summary>
    Dim sysBizDatecyc1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public Sub New()
        Me.InitializeComponent()
        ' Runs after InitializeComponent because it writes captions onto controls that method
        ' creates.
        ApplyUIText()
    End Sub
    ''' <summary>
    ''' Some captions are fixed English text and the rest come from MainMdl.MYLanguage, so only the
    ''' latter follow the language setting.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.gcPlacementBatchUpload.Text = "AML TOMS Batch Upload Screen"
        Me.btnBatchUpload.Text = MainMdl.MYLanguage.Btn_BatchUpload
        Me.BtnMapTrnCode.Text = "Map Tran Code"
        Me.btnGenerateFile.Text = MainMdl.MYLanguage.Str_GenerateUploadFile
        Me.btnUpload.Text = MainMdl.MYLanguage.Btn_UploadS
        btnGenerateFile.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_GenerateUploadFile, MainMdl.MYLanguage.Stc_GenerateUploadFile)
        btnBatchUpload.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_BatchUpload, MainMdl.MYLanguage.Stc_BatchUpload)
        btnUpload.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_CashUpload, MainMdl.MYLanguage.Stc_CashUpload)
        Me.gcGroup.Caption = MainMdl.MYLanguage.Col_CashGroup
        Me.gcTranID.Caption = "Tran ID"
        Me.gcAccountCode.Caption = "Account Code"
        Me.gcAccountAMLRiskRating.Caption = "Acc AML Risk Rating"
        Me.gcPrincipalClientCode.Caption = "Principal Client Code"
        Me.gcTranDate.Caption = "Transaction Date"
        Me.gcSecurityCode.Caption = "Security Code"
        Me.gcTransactionCode.Caption = "Transaction Code"
        Me.gcUnits.Caption = MainMdl.MYLanguage.Col_UnitFaceValue
        Me.gcGrossValue.Caption = "Gross Value"
        Me.gcCost.Caption = MainMdl.MYLanguage.Col_Cost
        Me.gcNetValue.Caption = "Net Value"
        Me.gcLossesProfit.Caption = "Losses Profit"
        Me.gcPaymentType.Caption = "Payment Type"
        Me.gcPaymentRegionRiskFlag.Caption = "Payment Region Risk Flag"
        Me.gcPaymentRegionCountry.Caption = "Payment Region Country"
        Me.gcClientType.Caption = "Client Type"
        Me.gcProductType.Caption = "Product Type"
        Me.gcClientName.Caption = "Client Name"
    End Sub
    ''' <summary>
    ''' Puts the screen back to its starting state: empty, disabled grid and enabled buttons. Runs
    ''' on Load and again after a successful upload, so the sent rows cannot be sent a second time
    ''' without another import.
    ''' </summary>
    Private Sub Init()
        Me.btnBatchUpload.Enabled = True
        Me.btnGenerateFile.Enabled = True
        Me.btnUpload.Enabled = True
        Me.gcPlacement.DataSource = Nothing
        Me.gcPlacement.Enabled = False
        Me.gcPlacement.Visible = True
        Me.gcAccountCode.OptionsColumn.AllowEdit = False
        Me.gcAccountAMLRiskRating.OptionsColumn.AllowEdit = False
        Me.gcTranID.OptionsColumn.AllowEdit = False
        Me.gcPrincipalClientCode.OptionsColumn.AllowEdit = False
        Me.gcTranDate.OptionsColumn.AllowEdit = False
        Me.gcSecurityCode.OptionsColumn.AllowEdit = False
        Me.gcTransactionCode.OptionsColumn.AllowEdit = False
        Me.gcUnits.OptionsColumn.AllowEdit = False
        Me.gcGrossValue.OptionsColumn.AllowEdit = False
        Me.gcCost.OptionsColumn.AllowEdit = False
        ' Net Value is the only editable column. Edits go into the bound DataTable that
        ' btnUpload_Click sends, but the msg column is not rechecked after an edit.
        Me.gcNetValue.OptionsColumn.AllowEdit = True
        Me.gcLossesProfit.OptionsColumn.AllowEdit = False
        Me.gcPaymentType.OptionsColumn.AllowEdit = False
        Me.gcPaymentRegionRiskFlag.OptionsColumn.AllowEdit = False
        Me.gcPaymentRegionCountry.OptionsColumn.AllowEdit = False
        Me.gcClientType.OptionsColumn.AllowEdit = False
        Me.gcProductType.OptionsColumn.AllowEdit = False
        Me.gcClientName.OptionsColumn.AllowEdit = False
    End Sub
    Private Sub UCRPAAMLTOMSUpload_Load(sender As Object, e As EventArgs) Handles Me.Load
        Init()
        MemoEdit1.Properties.ReadOnly = True
        MemoEdit1.Properties.WordWrap = True
        MemoEdit1.Properties.ScrollBars = ScrollBars.Vertical
        ' Fills the read-only memo with step-by-step instructions. The import looks the sheet up
        ' by the name "TOMSUpload", not by its position.
        Dim sb As New System.Text.StringBuilder()
        sb.AppendLine("OPERATIONAL WORKFLOW")
        sb.AppendLine("------------------------------------------------------------")
        sb.AppendLine("Step 1: Get Template")
        sb.AppendLine("Click 'Generate Upload File' to download the standard Excel template.")
        sb.AppendLine("Note: User may use own file provided the format follows the outlined")
        sb.AppendLine("sample provided previously and the file has no password prompt.")
        sb.AppendLine("")
        sb.AppendLine("Step 2: Prepare File")
        sb.AppendLine("Ensure data is in the first sheet named 'TOMSUpload'.")
        sb.AppendLine("")
        sb.AppendLine("Step 3: Load Data")
        sb.AppendLine("Click 'Batch Upload' to populate the grid for verification.")
        sb.AppendLine("")
        sb.AppendLine("Step 4: Resolve Errors")
        sb.AppendLine("If the 'ErrMsg' column displays 'Invalid Transaction Code,' a new mapping is required.")
        sb.AppendLine("")
        sb.AppendLine("Step 5: Create Mapping")
        sb.AppendLine("Click the 'Map Tran Code' button to register any new transaction codes found in user file.")
        sb.AppendLine("")
        sb.AppendLine("Step 6: Finalize")
        sb.AppendLine("Once all errors are cleared, click 'Upload' to save the records into the system.")
        MemoEdit1.Text = sb.ToString()
    End Sub
    ''' <summary>
    ''' Opens the transaction-code mapping dialog modally, and Using disposes it when it closes.
    ''' Errors go to the "PresentationPolicy" exception policy and are rethrown only when the policy
    ''' returns True.
    ''' </summary>
    Private Sub BtnMapTrnCode_Click(sender As Object, e As EventArgs) Handles BtnMapTrnCode.Click
        Try
            Using form As FormRAAMLTrnCodeMapping = New FormRAAMLTrnCodeMapping
                form.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    'Template
    Private Sub btnGenerateFile_Click(sender As Object, e As EventArgs) Handles btnGenerateFile.Click
        GenerateFile()
    End Sub
    'End Template
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        ' Clearing the source first means a cancelled or failed import leaves the grid empty, so
        ' the check below cannot enable the grid for data from an earlier import.
        gcPlacement.DataSource = Nothing
        BatchUploadBONonOmnibus()
        If Not gcPlacement.DataSource Is Nothing Then
            Me.gcPlacement.Enabled = True
            Me.btnUpload.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Sends the grid's table to UploadAMLTOMS only when a table is bound and no row has a
    ''' non-empty msg. If it finds a bad row, it shows only that row's message and stops. A bound
    ''' table with zero rows passes the check and is still sent.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Dim dt As DataTable
        Dim bCont As Boolean = True
        Try
            ' DataSource is only ever set to a DataTable or Nothing in this control, so the
            ' implicit cast holds.
            dt = gcPlacement.DataSource
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    For Each row As DataRow In dt.Rows
                        ' Rows are sorted by message length, longest first, during import. Unless
                        ' the order was changed in the grid, the first non-empty msg found is
                        ' therefore the longest one.
                        If row("msg").ToString <> "" Then
                            bCont = False
                            MsgBox(row("msg").ToString(), vbCritical, "Error")
                            Exit For
                        End If
                    Next
                End If
            Else
                bCont = False
            End If
            If bCont Then
                ShowWaitForm(True)
                FendarenServices.ProcessingService.UploadAMLTOMS(dt, True)
                ShowWaitForm(False)
                XtraMessageBox.Show("TOMS Upload Done.", MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Init()
            End If
            ' Also reached when the send is skipped. Closing a wait form that is not open does
            ' nothing, because CloseForm is called with False.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    'Template
    Private Sub GenerateFile()
        ' Created before Try so the Catch block can still release it.
        Dim ObjExcel As New Excel.Application
        Try
            Dim sFileName As String = Nothing
            Using saveFile As SaveFileDialog = New SaveFileDialog()
                'set save dialog properties
                saveFile.RestoreDirectory = True
                ' Only the .xls filter is offered, which matches the xlWorkbookNormal format used
                ' in SaveAs below.
                saveFile.Filter = "Excel XLS Files(*.xls)|*.xls"
                saveFile.FilterIndex = 3

                If saveFile.ShowDialog() = DialogResult.OK Then
                    'save the file path of the file we're working with
                    sFileName = saveFile.FileName
                    Dim ds As New DataSet
                    Dim dt, toMSDt As New DataTable
                    Dim workbook As Excel.Workbook
                    Dim Missing As Object = System.Reflection.Missing.Value
                    ' The new workbook starts with one sheet. AddNewSheet then inserts another
                    ' before it and names it "TOMSUpload", so the template ends up with two
                    ' sheets.
                    ObjExcel.SheetsInNewWorkbook = 1
                    With ObjExcel
                        workbook = .Workbooks.Add(Missing)
                        ' Recreate the table 
                        toMSDt.Columns.Add(New DataColumn("TranDate", GetType(Date)))
                        toMSDt.Columns.Add(New DataColumn("TranID", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("AccountCode", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("AccountAMLARiskRating", GetType(Integer)))
                        toMSDt.Columns.Add(New DataColumn("PrincipalClientCode", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("SecurityCode", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("TransactionCode", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("Units", GetType(Decimal)))
                        toMSDt.Columns.Add(New DataColumn("GrossValue", GetType(Decimal)))
                        toMSDt.Columns.Add(New DataColumn("Cost", GetType(Decimal)))
                        toMSDt.Columns.Add(New DataColumn("NetValue", GetType(Decimal)))
                        toMSDt.Columns.Add(New DataColumn("LossesProfit", GetType(Decimal)))
                        toMSDt.Columns.Add(New DataColumn("PaymentType", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("PaymentRegionRiskFlag", GetType(Integer)))
                        toMSDt.Columns.Add(New DataColumn("PaymentRegionCountry", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("ClientType", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("ProductType", GetType(String)))
                        toMSDt.Columns.Add(New DataColumn("ClientName", GetType(String)))
                        ' Single sample row of "N/A" and zero values. If it is uploaded unchanged,
                        ' the import rejects row 2 as empty, because the 0 in column D compares
                        ' equal to Nothing.
                        Dim row As DataRow = toMSDt.NewRow()
                        ' Then add the data 
                        row("TranDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        row("TranID") = "N/A"
                        row("AccountCode") = "N/A"
                        row("AccountAMLARiskRating") = 0
                        row("PrincipalClientCode") = "N/A"
                        row("SecurityCode") = "N/A"
                        row("TransactionCode") = "N/A"
                        row("Units") = 0
                        row("GrossValue") = 0
                        row("Cost") = 0
                        row("NetValue") = 0
                        row("LossesProfit") = 0
                        row("PaymentType") = "N/A"
                        row("PaymentRegionRiskFlag") = 0
                        row("PaymentRegionCountry") = "N/A"
                        row("ClientType") = "N/A"
                        row("ProductType") = "N/A"
                        row("ClientName") = "N/A"
                        toMSDt.Rows.Add(row)
                        ' Header goes in row 1 and data from row 2, which matches StartRow in
                        ' CheckAndImportExceltoDT.
                        AddNewSheet(ObjExcel, toMSDt, True, "TOMSUpload", 1)
                        .Caption = "TOMS Batch Upload"
                        .Visible = True
                        .WindowState = Excel.XlWindowState.xlMaximized
                        .UserControl = True
                        If sFileName IsNot Nothing AndAlso sFileName.Trim() <> "" Then
                            ' Turning alerts off lets SaveAs overwrite an existing file without
                            ' Excel asking. The save dialog has already asked the user.
                            workbook.Application.DisplayAlerts = False
                            workbook.SaveAs(sFileName, Excel.XlFileFormat.xlWorkbookNormal, Missing, Missing, Missing, Missing, Excel.XlSaveAsAccessMode.xlExclusive, Missing, Missing, Missing, Missing, Missing)
                        End If
                        ' Closing with True saves again to the same path. Quit and the two
                        ' releaseObject calls then let the Excel process end.
                        workbook.Close(True, Missing, Missing)
                        ObjExcel.Quit()
                        releaseObject(workbook)
                        releaseObject(ObjExcel)
                        MessageBox.Show("Your File Is successfully saved " & sFileName)
                    End With
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            releaseObject(ObjExcel)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a DataTable to the active sheet: it can first add a new sheet, renames the active
    ''' one, writes the header row, then fills a block starting in column A one row below the
    ''' header. For example, 1 row × 18 columns with header row 1 gives A2 resized to A2:R2.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)
        If v_bAddNewSheet Then
            Excel.Sheets.Add(System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
        End If
        Excel.ActiveSheet.Name = v_sSheetName
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow)

        ' Range on the Application object refers to the active sheet, which is the one just named.
        Dim v_SheetDetailRange As Excel.Range = CType(Excel.Range("A" & v_iHeaderRow + 1), Excel.Range)
        If v_Dt.Rows.Count <> 0 Then
            v_SheetDetailRange = CType(v_SheetDetailRange, Excel.Range).Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If

        ' Assigning the whole 2-D array writes every cell in one COM call instead of one call per
        ' cell.
        v_SheetDetailRange.Value = ConvertDTToArray(v_Dt)
        Excel.Columns.AutoFit()
    End Sub
    ''' <summary>
    ''' Writes each column name into the header row starting at v_iStartCol. It also sets a number
    ''' format on each whole sheet column based on the .NET type of the DataTable column. Formats go
    ''' on column c + 1 counted from A.
    ''' </summary>
    Public Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, _
           Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim SCol As String
        Dim c As Integer
        For c = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + c).Value = v_DT.Columns(c).ColumnName
            SCol = GetCharCol(c + 1, v_Obj)

            ' DataType.Name is the .NET type name, for example Date gives "DATETIME", Decimal
            ' gives "DECIMAL" and Integer gives "INT32". String columns match no case and keep
            ' Excel's default format.
            Select Case UCase(v_DT.Columns(c).DataType.Name)
                Case "DATETIME"
                    v_Obj.Range(SCol & ":" & SCol).NumberFormat = GetFormatString("DATE", 2)
                Case "DECIMAL", "DOUBLE"
                    v_Obj.Range(SCol & ":" & SCol).NumberFormat = GetFormatString("MONEY", 2)
                Case "FLOAT"
                    v_Obj.Range(SCol & ":" & SCol).NumberFormat = GetFormatString("RATE", 2)
                Case "INTEGER", "INT16", "INT32"
                    v_Obj.Range(SCol & ":" & SCol).NumberFormat = GetFormatString("CUST", 0)
            End Select
        Next
        ' Bolds the whole header row, beyond the last written column too.
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub
    ''' <summary>
    ''' Turns a 1-based column number into its letters using Excel's own cell address. Column 3
    ''' gives "$C$1", which splits on "$" into "", "C", "1", and element 1 is "C". Column 27 gives
    ''' "AA".
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim c As String
        Const v_irow As Integer = 1
        c = ""
        c = Split(v_WorkSheet.Cells(v_irow, v_iCol).address.ToString, "$")(1)
        Return c
    End Function
    ''' <summary>
    ''' Copies the table into a zero-based Object array of rows × columns, the shape Excel accepts
    ''' for a multi-cell Range.Value.
    ''' </summary>
    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        Dim v_irow As Integer
        Dim v_iCol As Integer
        Dim objApp(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1)
        For v_irow = 0 To v_DT.Rows.Count - 1
            For v_iCol = 0 To v_DT.Columns.Count - 1
                objApp(v_irow, v_iCol) = v_DT(v_irow).Item(v_iCol)
            Next
        Next
        Return objApp
    End Function

    ''' <summary>
    ''' ReleaseComObject drops this wrapper's hold on the Excel object, and any error is ignored.
    ''' The forced GC.Collect in Finally runs on both paths so other wrappers left unreleased can be
    ''' finalized.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' Imports a user-chosen workbook into the grid. It opens the "TOMSUpload" sheet, builds an
    ''' empty table with AddDTColumn, and fills and validates it with CheckAndImportExceltoDT. It
    ''' then closes Excel and binds the table only if bImport is still True.
    ''' </summary>
    Private Sub BatchUploadBONonOmnibus()
        Dim ObjExcel As New Excel.Application
        Try
            Dim FullFileName As String
            Dim sFileName As OpenFileDialog = New OpenFileDialog
            Dim bImport As Boolean = True
            Dim dt As New DataTable
            sFileName.ShowDialog()
            ' A cancelled dialog leaves FileName as "", so nothing is opened and the grid stays
            ' empty.
            If sFileName.FileName <> "" And sFileName.FileName <> Nothing Then
                'CHANGE OPEN THE EXCEL FILES
                FullFileName = sFileName.FileName
                ObjExcel = New Excel.Application
                Dim oWB As Excel.Workbook
                Dim oSheet As Excel.Worksheet
                Dim sSheetName As String

                sSheetName = "TOMSUpload"
                oWB = ObjExcel.Workbooks.Open(FullFileName)
                ' Looked up by name. If the workbook has no sheet of that name, the call raises an
                ' error that the Catch below handles.
                oSheet = oWB.Sheets(sSheetName)
                dt.TableName = "BONonOmnibus"
                AddDTColumn(dt)
                ' DataCase 2 selects the required-column check inside the import.
                CheckAndImportExceltoDT(dt, 2, oSheet, bImport)
                ' The workbook is closed and Excel quit before binding, so the file is not held
                ' open while the user works in the grid.
                oWB.Close()
                ObjExcel.Quit()
                releaseObject(oSheet)
                releaseObject(oWB)
                releaseObject(ObjExcel)

                ' When bImport is False, an error message has already been shown and the partly
                ' filled table is dropped.
                If bImport = True Then
                    gcPlacement.DataSource = dt
                    gvPlacement.BestFitColumns()
                    gvPlacement.OptionsView.ColumnAutoWidth = False
                    gcPlacement.Enabled = True
                    ' Removes any grouping on the group column; ShowGridViewColumn then hides that
                    ' column.
                    gvPlacement.Columns("group").GroupIndex = -1
                    ShowGridViewColumn()
                    MessageBox.Show(MainMdl.MYLanguage.Str_ImportDone, MainMdl.MYLanguage.Hdr_Done)
                End If
            End If
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ' The policy result is not rethrown here, so the Excel cleanup lines below still run.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            ObjExcel.Workbooks.Close()
            ObjExcel.Quit()
            releaseObject(ObjExcel)
        End Try
        releaseObject(ObjExcel)
    End Sub
    ''' <summary>
    ''' Defines the import table. Sheet cells are written by column name, so keyinby, keyindate and
    ''' msg can sit between the O and P columns without shifting anything. Amounts are Double here,
    ''' while the template table uses Decimal.
    ''' </summary>
    Private Sub AddDTColumn(ByRef dtCol As DataTable)
        dtCol.Columns.Add(New DataColumn("trandate", GetType(Date)))         'A
        dtCol.Columns.Add(New DataColumn("tranid", GetType(String)))         'B
        dtCol.Columns.Add(New DataColumn("accountcode", GetType(String)))                 'C
        dtCol.Columns.Add(New DataColumn("accountamlriskrating", GetType(Integer)))   'D
        dtCol.Columns.Add(New DataColumn("principalclientcode", GetType(String)))     'E
        dtCol.Columns.Add(New DataColumn("securitycode", GetType(String)))         'F
        dtCol.Columns.Add(New DataColumn("transactioncode", GetType(String)))         'G
        dtCol.Columns.Add(New DataColumn("units", GetType(Double)))        'H
        dtCol.Columns.Add(New DataColumn("grossvalue", GetType(Double)))        'I
        dtCol.Columns.Add(New DataColumn("cost", GetType(Double)))          'J
        dtCol.Columns.Add(New DataColumn("netvalue", GetType(Double)))        'K
        dtCol.Columns.Add(New DataColumn("lossesprofit", GetType(Double)))             'L
        dtCol.Columns.Add(New DataColumn("paymenttype", GetType(String)))     'M
        dtCol.Columns.Add(New DataColumn("paymentregionriskflag", GetType(Integer)))                   'N
        dtCol.Columns.Add(New DataColumn("paymentregioncountry", GetType(String)))         'O
        dtCol.Columns.Add(New DataColumn("keyinby", GetType(String)))
        dtCol.Columns.Add(New DataColumn("keyindate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("msg", GetType(String)))
        dtCol.Columns.Add(New DataColumn("clienttype", GetType(String)))         'P
        dtCol.Columns.Add(New DataColumn("producttype", GetType(String)))         'Q
        dtCol.Columns.Add(New DataColumn("clientname", GetType(String)))         'R
    End Sub
    ''' <summary>
    ''' Reads rows from 2 up to the count from GetMaxRecord and stops at the first row with an empty
    ''' column B. Each row is validated as it is read. On the first bad value it closes the wait
    ''' form, shows the row number, sets b_import to False and exits with the table partly filled.
    ''' After a full pass the table goes to the service check and is then reordered.
    ''' </summary>
    Private Sub CheckAndImportExceltoDT(ByRef dtCol As DataTable, ByVal DataCase As Integer, ByVal ObjSheet As Excel.Worksheet, ByRef b_import As Boolean)
        ShowWaitForm(True)
        Dim StartRow As Integer = 2 'Start with row 2 to skip header
        ' The count includes the header. A header plus 5 rows gives 6, so rows 2 to 6 are read. If
        ' B is empty in row 4 and filled in rows 5 and 6, the count is 5, and the loop exits at
        ' row 4, so rows 5 and 6 are never read.
        Dim MaxCount As Integer = GetMaxRecord(ObjSheet)
        For rowCount = StartRow To MaxCount
            If ObjSheet.Range("B" & CType(rowCount, String)).Value = Nothing Then Exit For
            Dim rowcol As DataRow
            rowcol = dtCol.NewRow

            Select Case DataCase
                Case 2
                    ' Only A, B, D, E, F, G, H and K are checked here. `Or` evaluates every
                    ' comparison. A cell holding "" or a numeric 0 compares equal to Nothing, so a
                    ' zero in D, H or K counts as empty. The message always says A-O, whichever
                    ' column failed.
                    If ObjSheet.Range("A" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("B" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("D" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("E" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("F" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("G" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("H" & CType(rowCount, String)).Value = Nothing Or ObjSheet.Range("K" & CType(rowCount, String)).Value = Nothing Then
                        ShowWaitForm(False)
                        MessageBox.Show("Column A-O: Empty value found at Row " + rowCount.ToString + ". " + Chr(13) & Chr(10) + "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        b_import = False
                        Exit Sub
                    End If
            End Select
            ' Excel returns date-formatted cells as Date values. A text cell also passes if it
            ' parses as a date in the current culture. CDate then parses the cell's string form.
            If IsDate(ObjSheet.Range("A" & CType(rowCount, String)).Value) = True Then
                rowcol("trandate") = CDate(ObjSheet.Range("A" & CType(rowCount, String)).Value.ToString)
            Else
                ShowWaitForm(False)
                MessageBox.Show("Invalid Transaction Date at Row " & rowCount.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            ' Column B (and C, E, F, G below) is uppercased and trimmed only at the end, so
            ' leading spaces are kept. C is read with Convert.ToString, so an empty C gives ""
            ' instead of an error.
            Dim strTranID As String = ObjSheet.Range("B" & CType(rowCount, String)).Value.ToString.ToUpper
            rowcol("tranid") = strTranID.TrimEnd
            Dim strAccountCode As String = Convert.ToString(ObjSheet.Range("C" & CType(rowCount, String)).Value).ToUpper
            rowcol("accountcode") = strAccountCode.TrimEnd
            ' A non-numeric rating becomes 0. CInt uses banker's rounding, so 2.5 gives 2 and 3.5
            ' gives 4.
            If Not IsNumeric(ObjSheet.Range("D" & CType(rowCount, String)).Value) Then
                rowcol("accountamlriskrating") = 0
            Else
                rowcol("accountamlriskrating") = CInt(ObjSheet.Range("D" & CType(rowCount, String)).Value.ToString)
            End If
            Dim strClientCode As String = ObjSheet.Range("E" & CType(rowCount, String)).Value.ToString.ToUpper
            rowcol("principalclientcode") = strClientCode.TrimEnd
            Dim strSecCode As String = ObjSheet.Range("F" & CType(rowCount, String)).Value.ToString.ToUpper.TrimEnd
            rowcol("securitycode") = strSecCode
            Dim strTransCode As String = ObjSheet.Range("G" & CType(rowCount, String)).Value.ToString.ToUpper.TrimEnd
            rowcol("transactioncode") = strTransCode

            ' H can be read with .Value.ToString because the check above rejects an empty H. I, J
            ' and L use Convert.ToString, so an empty cell there gives "", which fails IsNumeric
            ' and stops the import.
            Dim strUnit As String = ObjSheet.Range("H" & CType(rowCount, String)).Value.ToString
            If Not IsNumeric(strUnit) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Unit Face Value at Row " & rowCount.ToString & " - " & strUnit, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            ' Rounded to 2 places away from zero, so 12.125 gives 12.13 and -12.125 gives -12.13,
            ' where the default banker's rounding would give 12.12.
            rowcol("units") = Math.Round(CDbl(strUnit), 2, MidpointRounding.AwayFromZero)
            Dim strGrossValue As String = Convert.ToString(ObjSheet.Range("I" & CType(rowCount, String)).Value)
            If Not IsNumeric(strGrossValue) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Gross Value at Row " & rowCount.ToString & " - " & strGrossValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            rowcol("grossvalue") = Math.Round(CDbl(strGrossValue), 2, MidpointRounding.AwayFromZero)
            Dim strCost As String = Convert.ToString(ObjSheet.Range("J" & CType(rowCount, String)).Value)
            If Not IsNumeric(strCost) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Cost at Row " & rowCount.ToString & " - " & strCost, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            rowcol("cost") = Math.Round(CDbl(strCost), 2, MidpointRounding.AwayFromZero)
            Dim strNetValue As String = ObjSheet.Range("K" & CType(rowCount, String)).Value.ToString
            If Not IsNumeric(strNetValue) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Net Value at Row " & rowCount.ToString & " - " & strNetValue.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            rowcol("netvalue") = Math.Round(CDbl(strNetValue), 2, MidpointRounding.AwayFromZero)
            Dim dLPrice As String = Convert.ToString(ObjSheet.Range("L" & CType(rowCount, String)).Value)
            If Not IsNumeric(dLPrice) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Losses/Profit at Row " & rowCount.ToString & " - " & dLPrice.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            rowcol("lossesprofit") = Math.Round(CDbl(dLPrice), 2, MidpointRounding.AwayFromZero)

            'PaymentType(M)
            Dim strPayType As String = Convert.ToString(ObjSheet.Range("M" & CType(rowCount, String)).Value).TrimEnd
            ' Columns M, O, P, Q and R are only trimmed at the end, not uppercased like B to G.
            rowcol("paymenttype") = strPayType
            ' A non-numeric flag becomes 0, the same rule as column D.
            If Not IsNumeric(ObjSheet.Range("N" & CType(rowCount, String)).Value) Then
                rowcol("paymentregionriskflag") = 0
            Else
                rowcol("paymentregionriskflag") = CInt(ObjSheet.Range("N" & CType(rowCount, String)).Value.ToString)
            End If
            Dim strPayCountry As String = Convert.ToString(ObjSheet.Range("O" & CType(rowCount, String)).Value).TrimEnd
            rowcol("paymentregioncountry") = strPayCountry
            Dim strClientType As String = Convert.ToString(ObjSheet.Range("P" & CType(rowCount, String)).Value).TrimEnd
            rowcol("clienttype") = strClientType
            Dim strProductType As String = Convert.ToString(ObjSheet.Range("Q" & CType(rowCount, String)).Value).TrimEnd
            rowcol("producttype") = strProductType
            Dim strClientName As String = Convert.ToString(ObjSheet.Range("R" & CType(rowCount, String)).Value).TrimEnd
            rowcol("clientname") = strClientName

            ' Each row records the current user and the business date read when the control was
            ' built. msg starts as "", so a row is only blocked if the check below gives it a
            ' message.
            rowcol("keyinby") = SecurityManager.CurrentUser.U_ID
            rowcol("keyindate") = sysBizDatecyc1
            rowcol("msg") = ""
            dtCol.Rows.Add(rowcol)
        Next
        ' The check runs once on the whole table after every row has passed the local validation.
        ' The sorting below and btnUpload_Click both rely on its msg column.
        FendarenServices.CashService.AMLTOMSUploadChecking(dtCol, DataCase)
        'SORT
        Dim orderedData = From r In dtCol
                          Order By If(r.Field(Of String)("msg"), String.Empty).Length Descending
                          Select r

        ' The query is lazy and reads dtCol, so the sorted rows are copied into the clone first.
        ' Clearing dtCol before copying would leave nothing to sort. Null msg counts as "". Rows
        ' with equal message lengths keep their sheet order.
        Dim dt2 = dtCol.Clone
        For Each row As DataRow In orderedData
            dt2.ImportRow(row)
        Next
        ' Refilling dtCol instead of replacing it keeps the same table instance that the caller
        ' binds to the grid.
        dtCol.Clear()
        For Each dr In dt2.Rows
            dtCol.ImportRow(dr)
        Next
        ShowWaitForm(False)
    End Sub
    ''' <summary>
    ''' Counts non-empty cells in column B, header included, through Excel's COUNTA. If an error is
    ''' handled without a rethrow, the function returns 0, and the import loop from 2 to 0 reads
    ''' nothing.
    ''' </summary>
    Private Function GetMaxRecord(ByVal v_ObjSheet As Excel.Worksheet) As Integer
        Try
            Dim oBJ As New Excel.Application
            GetMaxRecord = oBJ.WorksheetFunction.CountA(v_ObjSheet.Range("B:B"))
            oBJ = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    ''' <summary>
    ''' Hides the group column after import.
    ''' </summary>
    Private Sub ShowGridViewColumn()
        gcGroup.Visible = False
    End Sub
    'New Wait Screen
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        ' Showing always closes any open wait form first, so only one FormProcessing is open at a
        ' time. Passing False to CloseForm makes closing an already-closed form harmless, which is
        ' why the callers can close it more than once.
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
    ''' Changes the text on the default wait form. The description always gets " Please wait..."
    ''' added, so "Loading" shows as "Loading Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
