' Colors status cells in three upload grids, drives a DevExpress wait form, and exports
' front-office cash placements to an Excel .xls file. GenerateXenosFile fetches placement rows
' from the cash service, maps fund and counterparty codes through lookup queries, computes
' interest and fills an in-memory DataTable. It then hands that table to AddNewSheet, which uses
' WriteHeader, GetCharCol and ConvertDTToArray to write the header and data into the active sheet.
' Mapping errors go to lbMsg, whose MeasureItem handler gives multi-line entries a taller row.
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef.FendarenServices.SettingService
Imports FendarenServiceRef.FendarenServices.UtilityService

Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Only the three listed Process values get a color; any other value keeps the grid's default
    ''' appearance. qMasterID is red only for the literal "N/A" and transparent otherwise.
    ''' </summary>
    Private Sub GVUpload_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GVUpload.RowCellStyle
        If e.Column.FieldName = "Process" Then
            If e.CellValue = "Pending" Then
                e.Appearance.BackColor = Color.Aqua
            ElseIf e.CellValue = "Done" Then
                e.Appearance.BackColor = Color.SpringGreen
            ElseIf e.CellValue = "Failed" Then
                e.Appearance.BackColor = Color.Red
            End If
        End If

        If e.Column.FieldName = "qMasterID" Then
            If e.CellValue = "N/A" Then
                e.Appearance.BackColor = Color.Red
            Else
                e.Appearance.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike GVUpload, any Process value other than Pending or Failed is shown green, including
    ''' blank or unexpected text.
    ''' </summary>
    Private Sub gvXenosMaturity_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvXenosMaturity.RowCellStyle
        If e.Column.FieldName = "Process" Then
            If e.CellValue = "Pending" Then
                e.Appearance.BackColor = Color.Aqua
            ElseIf e.CellValue = "Failed" Then
                e.Appearance.BackColor = Color.Red
            Else
                e.Appearance.BackColor = Color.SpringGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same rule as the maturity grid: only Pending and Failed get their own colors, and
    ''' everything else is green.
    ''' </summary>
    Private Sub gvXenosPlacement_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvXenosPlacement.RowCellStyle
        If e.Column.FieldName = "Process" Then
            If e.CellValue = "Pending" Then
                e.Appearance.BackColor = Color.Aqua
            ElseIf e.CellValue = "Failed" Then
                e.Appearance.BackColor = Color.Red
            Else
                e.Appearance.BackColor = Color.SpringGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any open form is closed before a new one is shown, so repeated calls with True replace the
    ''' wait form rather than stacking a second one. False only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler asks for it;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes to SplashScreenManager.Default, so a wait form must already be open through
    ''' ShowWaitForm(True). With the default empty description, the text becomes " Please wait..."
    ''' with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GenerateXenosFile()
        ' Excel is started before the data check, so the empty-data branch, the cancelled-dialog
        ' branch, the success path and the Catch block each have to Quit and release it.
        Dim xlXenosApp = New Microsoft.Office.Interop.Excel.Application
        Dim dtXenosCash As FendarenServiceRef.RS_CashService.DsProCshFo.sp_GetPlacementandProposeDealDataTable = New FendarenServiceRef.RS_CashService.DsProCshFo.sp_GetPlacementandProposeDealDataTable
        ' The freshly constructed table is discarded and replaced by the service result.
        dtXenosCash = FendarenServiceRef.FendarenServices.CashService.GetAllFoCash()

        If dtXenosCash.Rows.Count > 0 Then
            Try
                Dim strFilePath As String = Nothing
                Using saveDialog As New SaveFileDialog
                    saveDialog.RestoreDirectory = True
                    saveDialog.Filter = "Excel XLS Files(*.xls)|*.xls"
                    saveDialog.FilterIndex = 3

                    If saveDialog.ShowDialog = DialogResult.OK Then
                        strFilePath = saveDialog.FileName

                        Dim ds As New DataSet
                        Dim dt As New DataTable
                        Dim dtXenosExportCash As New DataTable

                        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
                        Dim xValue As Object = System.Reflection.Missing.Value
                        With xlXenosApp
                            ' The new workbook starts with a single sheet. AddNewSheet later
                            ' inserts another sheet in front of it and names that one.
                            .SheetsInNewWorkbook = 1
                            xlWorkBook = .Workbooks.Add(xValue)

                            ' The order in which columns are added here becomes the column order
                            ' in the sheet, because WriteHeader and ConvertDTToArray walk Columns
                            ' by index.
                            dtXenosExportCash.Columns.Add(New DataColumn("FundAccountNumber", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("CounterPartyAccountNo", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("TradeType", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("TakenPlacedFlag", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("CurrencyCode", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("TradeDate", GetType(System.DateTime)))
                            dtXenosExportCash.Columns.Add(New DataColumn("StartDate", GetType(System.DateTime)))
                            dtXenosExportCash.Columns.Add(New DataColumn("MaturityDate", GetType(System.DateTime)))
                            dtXenosExportCash.Columns.Add(New DataColumn("PrincipalAmount", GetType(System.Decimal)))
                            dtXenosExportCash.Columns.Add(New DataColumn("InterestRate", GetType(System.Decimal)))
                            dtXenosExportCash.Columns.Add(New DataColumn("InterestAmount", GetType(System.Decimal)))
                            dtXenosExportCash.Columns.Add(New DataColumn("Remarks", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("OriginalXenosReferenceNo", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("ExternalReferenceNo", GetType(System.String)))
                            dtXenosExportCash.Columns.Add(New DataColumn("Status", GetType(System.String)))

                            ' This 365 is only a starting value; it is overwritten from the
                            ' security's Basis before each interest calculation.
                            Dim iBasis As Integer = 365
                            If dtXenosCash.Rows.Count > 0 Then
                                For d = 0 To dtXenosCash.Rows.Count - 1
                                    ' Rows whose Uploaded flag is "C" or whose transaction code is
                                    ' "RM" are left out of the export.
                                    If dtXenosCash.Item(d).Uploaded <> "C" AndAlso dtXenosCash.Item(d).qTrnCode <> "RM" Then
                                        Dim dtFundMapping As New DataTable
                                        ' Single quotes in the fund code are doubled before it is
                                        ' concatenated into the query. Each mapping row yields one
                                        ' export row, so a fund with no mapping is dropped without
                                        ' a message, and a fund with several mappings is exported
                                        ' once per external code.
                                        dtFundMapping = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("Select qExtCode From FoCTMMapStockPdf where qLocalCode = '" & Replace(dtXenosCash.Item(d).qFundCode, "'", "''") & "' and SourceType = 'XenosFund'")
                                        If dtFundMapping.Rows.Count > 0 Then
                                            For dm = 0 To dtFundMapping.Rows.Count - 1
                                                Dim nr = dtXenosExportCash.NewRow
                                                nr("FundAccountNumber") = dtFundMapping(dm)("qExtCode")
                                                ' A value of "0" is treated as a failed mapping. The
                                                ' row is still exported, and the error is written
                                                ' both to lbMsg and to the SOD/EOD exception log.
                                                If nr("FundAccountNumber") = "0" Then
                                                    lbMsg.Items.Add("Generate Xenos Upload File. Error: Cannot Map Fund Code - " & dtXenosCash.Item(d).qFundCode)
                                                    FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Generate Xenos Upload File. Error: Cannot Map Fund Code - " & dtXenosCash.Item(d).qFundCode)
                                                End If

                                                ' The counterparty lookup uses the same mapping
                                                ' table filtered to XenosCP. It runs once for each
                                                ' fund-mapping row, and "0" again marks a missing
                                                ' mapping.
                                                nr("CounterPartyAccountNo") = FendarenServices.UtilityService.GetDesc("qExtCode", "FoCTMMapStockPdf", "qLocalCode", dtXenosCash.Item(d).qCPCode, " and SourceType = 'XenosCP'")
                                                If nr("CounterPartyAccountNo") = "0" Then
                                                    lbMsg.Items.Add("Generate Xenos Upload File. Error: Cannot Map CP Code - " & dtXenosCash.Item(d).qCPCode)
                                                    FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Generate Xenos Upload File. Error: Cannot Map CP Code - " & dtXenosCash.Item(d).qCPCode)
                                                End If

                                                nr("TradeType") = "Term Depo Taken/Placed"
                                                nr("TakenPlacedFlag") = "PLACED"
                                                nr("CurrencyCode") = dtXenosCash.Item(d).SettCurrency
                                                nr("TradeDate") = dtXenosCash.Item(d).TradeDate
                                                nr("StartDate") = dtXenosCash.Item(d).ValueDate
                                                nr("MaturityDate") = dtXenosCash.Item(d).MaturityDate
                                                nr("PrincipalAmount") = dtXenosCash.Item(d).FaceValue
                                                ' The rate is held as a fraction and exported as a
                                                ' percentage, so 0.035 becomes 3.5.
                                                nr("InterestRate") = dtXenosCash.Item(d).Rate * 100
                                                iBasis = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", dtXenosCash.Item(d).qStockCode, "")
                                                ' Interest is FaceValue × Tenor × Rate / Basis,
                                                ' rounded to 2 places. For example, 1,000,000 × 30 ×
                                                ' 0.035 / 365 = 2876.7123…, which is stored as
                                                ' 2876.71.
                                                nr("InterestAmount") = Math.Round(((dtXenosCash.Item(d).FaceValue * dtXenosCash.Item(d).Tenor) * dtXenosCash.Item(d).Rate) / iBasis, 2)
                                                nr("Remarks") = dtXenosCash.Item(d).Remarks
                                                nr("OriginalXenosReferenceNo") = ""
                                                nr("ExternalReferenceNo") = ""
                                                nr("Status") = "NORMAL"
                                                dtXenosExportCash.Rows.Add(nr)
                                            Next
                                        End If
                                    End If
                                Next
                                ' Runs once after the loop, even when every row was skipped. In
                                ' that case the sheet gets only the header row.
                                AddNewSheet(xlXenosApp, dtXenosExportCash, True, "BkgXlsData", 1)
                            End If

                            .Caption = "BkgXlsData"
                            .Visible = True
                            .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                            .UserControl = True
                        End With

                        ' In this branch the path always comes from the dialog's OK result, so the
                        ' check is a guard for blank text.
                        If strFilePath IsNot Nothing AndAlso strFilePath.Trim <> "" Then
                            ' Alerts are turned off so that SaveAs overwrites an existing file
                            ' without Excel asking for confirmation.
                            xlWorkBook.Application.DisplayAlerts = False
                            ' xlWorkbookNormal writes the legacy format that matches the .xls
                            ' filter offered in the dialog.
                            xlWorkBook.SaveAs(strFilePath, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, xValue, xValue, xValue, xValue, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, xValue, xValue, xValue, xValue, xValue)
                        End If

                        ' The workbook is closed and Excel quits before the COM references are
                        ' released, so no Excel process is left holding the file.
                        xlWorkBook.Close(True, xValue, xValue)
                        xlXenosApp.Quit()
                        releaseObject(xlWorkBook)
                        releaseObject(xlXenosApp)

                        MessageBox.Show("Xenos File is successfully saved " & strFilePath, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        '---------END excel----------

                    Else
                        xlXenosApp.Quit()
                        releaseObject(xlXenosApp)
                    End If
                End Using
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                xlXenosApp.DisplayAlerts = False
                xlXenosApp.Quit()
                releaseObject(xlXenosApp)
            End Try
        Else
            xlXenosApp.Quit()
            releaseObject(xlXenosApp)
            MessageBox.Show("No front office data in Database. Kindly upload data first.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    ''' <summary>
    ''' Optionally inserts a sheet, which Excel makes active, then names it and writes the header at
    ''' v_iHeaderRow with the data starting in column A on the row below. With 15 columns, 3 rows
    ''' and header row 1, the target range A2 is resized to A2:O4. With no rows, the range stays as
    ''' the single cell A2.
    ''' </summary>
    Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean,
                    ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)
        If (v_bAddNewSheet) Then
            Excel.Sheets.Add()
        End If
        Excel.ActiveSheet.Name = v_sSheetName
        ' The header is written before the data range is resized, and it also sets the
        ' whole-column number formats that the data cells inherit.
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)
        Dim ran As Microsoft.Office.Interop.Excel.Range = Excel.Range("A" & (v_iHeaderRow + 1))
        If v_Dt.Rows.Count <> 0 Then ran = ran.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        ' The whole block is written in one array assignment rather than cell by cell.
        ran.Value = ConvertDTToArray(v_Dt)
        Excel.Columns.AutoFit()
    End Sub


    ''' <summary>
    ''' Writes each column name into the header row and sets the number format of the entire sheet
    ''' column from the DataTable column's type. Decimal and Double columns get the MONEY format
    ''' with 2 decimals, integer columns get CUST with 0 decimals, and DateTime and String columns
    ''' are left unformatted. In the Xenos export, this means PrincipalAmount, InterestRate and
    ''' InterestAmount receive the money format.
    ''' </summary>
    Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim str As String
        For i As Integer = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + i).Value = v_DT.Columns(i).ColumnName
            str = GetCharCol(i + 1, v_Obj)
            With v_Obj
                Select Case UCase(v_DT.Columns(i).DataType.Name)
                    Case "DOUBLE", "DECIMAL"
                        .Range(str & ":" & str).NumberFormat = GetFormatString("MONEY", 2)
                    Case "FLOAT"
                        .Range(str & ":" & str).NumberFormat = GetFormatString("RATE", 2)
                    Case "INT16", "INT32", "INTEGER"
                        .Range(str & ":" & str).NumberFormat = GetFormatString("CUST", 0)
                End Select
            End With
        Next
        ' Bolds the whole header row, not just the cells that hold column names.
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub

    ''' <summary>
    ''' Derives the column letter from the A1-style address of row 1. Column 3 gives "$C$1", which
    ''' splits on "$" into "", "C" and "1", so element 1 is "C". Column 27 gives "$AA$1", which
    ''' returns "AA".
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim st() As String = Split(v_WorkSheet.Cells(1, v_iCol).address.ToString, "$", -1)
        GetCharCol = st(1)
    End Function

    ''' <summary>
    ''' Builds a zero-based 2-D array with the same shape as the table so it can be assigned to a
    ''' resized range in one step.
    ''' </summary>
    Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        Dim r, c As Integer
        Dim v_ReturnArr(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1)
        For r = 0 To v_DT.Rows.Count - 1
            For c = 0 To v_DT.Columns.Count - 1
                ' Columns are matched by name, so only TradeDate, StartDate and MaturityDate are
                ' converted. Any other table passed in keeps its raw values.
                If v_DT.Columns(c).ColumnName = "TradeDate" OrElse v_DT.Columns(c).ColumnName = "StartDate" OrElse v_DT.Columns(c).ColumnName = "MaturityDate" Then
                    ' The leading apostrophe makes Excel keep the dd-MM-yyyy text as typed instead
                    ' of reinterpreting it as a date in the machine's locale order.
                    v_ReturnArr(r, c) = "'" & CType(v_DT(r)(c), Date).ToString("dd-MM-yyyy")
                Else
                    v_ReturnArr(r, c) = v_DT(r)(c)
                End If
            Next
        Next
        ConvertDTToArray = v_ReturnArr
    End Function

    ''' <summary>
    ''' Entries containing a line feed are given a fixed height of 70, and all other entries keep
    ''' the default height. The event is raised only when the list box uses variable owner-draw
    ''' mode.
    ''' </summary>
    Private Sub lbMsg_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs) Handles lbMsg.MeasureItem
        If lbMsg.Items(e.Index).Contains(vbLf) Then
            e.ItemHeight = 70
        End If
    End Sub

End Class
