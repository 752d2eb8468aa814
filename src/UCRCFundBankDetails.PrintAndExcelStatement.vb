' Exports the bank balance grid either as a landscape PDF through the DevExpress printing system
' or into an Excel template filled cell by cell through COM interop. btnPrint_Click asks for the
' format with a Yes/No/Cancel box. Yes reloads all rows, switches the grid to a plain look with
' SetGridColor(True), composes and exports the PDF, then restores the colours in a Finally. No
' reloads the grid, sorts its table and writes one sheet row per fund from row 4, subtracting that
' fund's placement face values. releaseObject frees the COM references when filling the workbook
' fails, and the detail-area handler forces black on white while the PDF is composed.
Imports Excel = Microsoft.Office.Interop.Excel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports Microsoft.Office.Interop
Imports FendarenServiceRef

Partial Public Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Yes leads to PDF and No to Excel; Cancel matches neither branch, so nothing happens.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim v_iReturn As Integer

            v_iReturn = MessageBox.Show(String.Format(MYLanguage.Hdr_PrintFormat & vbCrLf & vbCrLf & MYLanguage.Hdr_PdfFormat & vbCrLf & MYLanguage.Hdr_ExcelFormat & vbCrLf & MYLanguage.Hdr_CancelExit), MYLanguage.Hdr_PrintOption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If v_iReturn = DialogResult.Yes Then

                Using saveFileDialog As New SaveFileDialog()
                    saveFileDialog.Filter = "PDF files (*.pdf)|*.pdf"
                    saveFileDialog.Title = "Save Report as PDF"
                    saveFileDialog.DefaultExt = "pdf"
                    saveFileDialog.AddExtension = True
                    saveFileDialog.FileName = "MyReport.pdf"

                    If saveFileDialog.ShowDialog() = DialogResult.OK Then

                        ' The load-all handler is called directly with the same arguments, so the
                        ' rows it loads are the ones that get printed.
                        Me.btnLoadAll_Click(sender, e)
                        ' Hides GvSelect and whitens the tinted columns so the PDF shows no screen
                        ' highlighting; the Finally below restores them even if the export throws.
                        SetGridColor(True)
                        Try
                        Dim pdfFullPath As String = saveFileDialog.FileName

                        ' The PrintingSystem and CompositeLink are disposed by their Using blocks
                        ' once the export finishes or fails.
                        Using ps As New PrintingSystem()
                        Using composite As New CompositeLink(ps)
                        Dim report As New DevExpress.XtraReports.UI.XtraReport()

                        Dim printableLink = New PrintableComponentLink(ps) With {
                        .Component = Me.GCBank,
                        .EnablePageDialog = True
                        }
                        ' These handlers run while CreateDocument builds the pages, supplying the
                        ' header, footer and detail formatting.
                        AddHandler printableLink.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateMarginalHeaderArea
                        AddHandler printableLink.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
                        AddHandler printableLink.CreateDetailArea, AddressOf PrintableComponentLink1_CreateDetailArea

                        ' Page settings are applied before CreateDocument so the pages are laid
                        ' out with them; AutoFitToPagesWidth = 1 scales the grid to a single page
                        ' width.
                        ps.PageSettings.Landscape = True
                        ps.PageSettings.TopMargin = 150
                        ps.PageSettings.LeftMargin = 80
                        ps.PageSettings.RightMargin = 80
                        ps.PageSettings.BottomMargin = 50
                        ps.Document.AutoFitToPagesWidth = 1

                        composite.Links.Add(printableLink)
                        composite.CreateDocument()

                        ' Marks the PDF so a viewer opens its print dialog when the file is
                        ' opened.
                        Dim options As New PdfExportOptions() With {
                        .ShowPrintDialogOnOpen = True
                        }

                        composite.ExportToPdf(pdfFullPath, options)
                        End Using
                        End Using
                        Finally
                        ' Restores the on-screen look whether or not the PDF export succeeded.
                        SetGridColor(False)
                        End Try
                    End If
                End Using

            ElseIf v_iReturn = DialogResult.No Then

                ' The grid's DataSource must be a DataTable after LoadGrid; the table created on
                ' the next line is replaced at once.
                Call LoadGrid()
                Dim dt As New DataTable
                dt = GCBank.DataSource
                Dim sortdc As New DataView(dt)
                ' ToTable copies the rows in qCPCode then FundName order, and the running number
                ' in column A follows this order.
                sortdc.Sort = "qCPCode ASC, FundName ASC"
                Dim dtsort As DataTable = sortdc.ToTable()

                ' With no rows nothing further happens and Excel is never started.
                If dtsort.Rows.Count > 0 Then
                    Dim obj_ExcelApp As Excel.Application = Nothing
                    Dim obj_ExcelBook As Excel._Workbook = Nothing
                    Dim ErrMsg As String = ""

                    ' The company setting is joined directly to the file name, so it must already
                    ' end with a path separator.
                    Dim v_sFile As String = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Radar_Cash_Cash_Flow_Details.xls"

                    ' If the read check fails, its message is shown and the export stops before
                    ' Excel is launched.
                    If CheckFileAccess(v_sFile, "R", ErrMsg) = False Then
                        MessageBox.Show(ErrMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Try
                    obj_ExcelApp = New Excel.Application
                    ' The template itself is opened and filled in place; saving is left to the
                    ' user.
                    obj_ExcelBook = obj_ExcelApp.Workbooks.Open(v_sFile)

                    ' The title carries the business date formatted as day, abbreviated month name
                    ' and four-digit year.
                    obj_ExcelApp.Range("F1").Value = "STATEMENT OF BANK BALANCES AS AT " & FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("dd-MMM-yyyy")

                    ' Row 3 holds the column headings, and data starts at row 4.
                    obj_ExcelApp.Range("A3").Value = "No"
                    obj_ExcelApp.Range("B3").Value = "Fund Name"
                    obj_ExcelApp.Range("C3").Value = "Fund Code"
                    obj_ExcelApp.Range("D3").Value = "Currency"
                    obj_ExcelApp.Range("E3").Value = "AdditionalCash"
                    obj_ExcelApp.Range("F3").Value = "Capital In/Out"
                    obj_ExcelApp.Range("G3").Value = "Actual Bank Balance"
                    obj_ExcelApp.Range("H3").Value = "GL Bank Balance"
                    obj_ExcelApp.Range("I3").Value = "Effective Bank Balance"
                    obj_ExcelApp.Range("J3").Value = "Today In Flow"
                    obj_ExcelApp.Range("K3").Value = "Today Out Flow"
                    obj_ExcelApp.Range("L3").Value = "Cash Available"
                    obj_ExcelApp.Range("M3").Value = "Proposed Placement"
                    obj_ExcelApp.Range("N3").Value = "Proposed Payment/Rollover"
                    obj_ExcelApp.Range("O3").Value = "Note"
                    obj_ExcelApp.Range("P3").Value = "Balance after placement"
                    obj_ExcelApp.Range("Q3").Value = "T + 1"
                    obj_ExcelApp.Range("R3").Value = "T + 2"
                    obj_ExcelApp.Range("S3").Value = "T + 3"
                    obj_ExcelApp.Range("T3").Value = "Total"

                    If dtsort.Rows.Count > 0 Then
                        ' Clears old data in A4:T50000 so rows from an earlier, longer export do
                        ' not remain below the new ones.
                        obj_ExcelApp.Range("A4:T50000").ClearContents()

                        Dim icnt As Integer = 4

                        Dim v_cashplacement As New FendarenServiceRef.RS_CashService.DsProCshFo.FoCshPositionTrnDataTable

                        ' Placements for the current company, business date and selected currency
                        ' are fetched once, outside the row loop.
                        v_cashplacement = FendarenServices.CashService.DownloadPlacement(MdlGlobalVariable.g_CurrentCompanyID, FendarenServices.UtilityService.GetBoBizDate(0, 0), Nothing, Nothing, 0, CmbCurrency.Text, SecurityManager.CurrentUser.U_ID)

                        For i = 0 To dtsort.Rows.Count - 1

                            ' Starts from CashAvailable; a null value here makes CDec throw, which
                            ' ends the export through the Catch below.
                            Dim v_dTotalAvailableCash As Double = Convert.ToDouble(CDec(dtsort.Rows(i)("CashAvailable")))

                            ' Visual Basic names are case-insensitive, so iCnt is the icnt
                            ' declared above; the first row (i = 0) goes to sheet row 4 numbered
                            ' 1.
                            obj_ExcelApp.Range("A" & iCnt).Value = i + 1
                            obj_ExcelApp.Range("B" & iCnt).Value = dtsort.Rows(i)("FundName").ToString
                            obj_ExcelApp.Range("C" & iCnt).Value = dtsort.Rows(i)("qFundCode").ToString
                            obj_ExcelApp.Range("D" & iCnt).Value = dtsort.Rows(i)("qCurrencyCode").ToString
                            obj_ExcelApp.Range("E" & iCnt).Value = dtsort.Rows(i)("AdditionalCash").ToString
                            obj_ExcelApp.Range("F" & iCnt).Value = dtsort.Rows(i)("CapitalInOut").ToString
                            obj_ExcelApp.Range("G" & iCnt).Value = dtsort.Rows(i)("ActualBankBalance").ToString
                            obj_ExcelApp.Range("H" & iCnt).Value = dtsort.Rows(i)("GLBankBalance").ToString
                            obj_ExcelApp.Range("I" & iCnt).Value = dtsort.Rows(i)("EffectiveBankBalance").ToString
                            obj_ExcelApp.Range("J" & iCnt).Value = dtsort.Rows(i)("Inflow").ToString
                            obj_ExcelApp.Range("K" & iCnt).Value = dtsort.Rows(i)("Outflow").ToString
                            obj_ExcelApp.Range("L" & iCnt).Value = dtsort.Rows(i)("CashAvailable").ToString


                            ' Proposed placement and payment are written as zero and the note left
                            ' blank.
                            obj_ExcelApp.Range("M" & iCnt).Value = 0
                            obj_ExcelApp.Range("N" & iCnt).Value = 0
                            obj_ExcelApp.Range("O" & iCnt).Value = ""

                            ' Each placement whose fund code matches this row subtracts its face
                            ' value: CashAvailable 1,000,000 with placements of 300,000 and
                            ' 200,000 gives 500,000 in column P.
                            If v_cashplacement.Rows.Count > 0 Then
                                For x = 0 To v_cashplacement.Rows.Count - 1
                                    If dtsort.Rows(i)("qFundCode") = v_cashplacement(x).qFundCode Then
                                        v_dTotalAvailableCash = v_dTotalAvailableCash - Convert.ToDouble(v_cashplacement(x).FaceValue)
                                    End If
                                Next
                            End If

                            obj_ExcelApp.Range("P" & iCnt).Value = v_dTotalAvailableCash
                            obj_ExcelApp.Range("Q" & iCnt).Value = dtsort.Rows(i)("CPT1").ToString
                            obj_ExcelApp.Range("R" & iCnt).Value = dtsort.Rows(i)("CPT2").ToString
                            obj_ExcelApp.Range("S" & iCnt).Value = dtsort.Rows(i)("CPT3").ToString
                            ' The total adds the T+1 to T+3 values to the post-placement balance,
                            ' e.g. 500,000 + 10,000 + 0 + 5,000 = 515,000.
                            obj_ExcelApp.Range("T" & iCnt).Value = v_dTotalAvailableCash + dtsort.Rows(i)("CPT1") + dtsort.Rows(i)("CPT2") + dtsort.Rows(i)("CPT3")

                            iCnt = iCnt + 1


                        Next
                    End If

                    ' Recalculates any formulas in the template after all cells are written.
                    obj_ExcelApp.Calculate()
                    Catch
                        ' On any failure the workbook is closed without saving, Excel is quit and
                        ' both COM references are released before the exception is rethrown to the
                        ' outer handler.
                        If obj_ExcelBook IsNot Nothing Then
                            obj_ExcelBook.Close(False)
                            releaseObject(obj_ExcelBook)
                        End If
                        If obj_ExcelApp IsNot Nothing Then
                            obj_ExcelApp.Quit()
                            releaseObject(obj_ExcelApp)
                        End If
                        Throw
                    End Try
                    ' On success Excel is shown maximized and left running for the user; its
                    ' references are not released here.
                    obj_ExcelApp.Visible = True
                    obj_ExcelApp.WindowState = Excel.XlWindowState.xlMaximized
                End If

            End If

        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; otherwise it ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub
    ''' <summary>
    ''' ReleaseComObject drops this runtime wrapper's hold on the COM object; clearing obj only
    ''' affects the local ByVal copy, and GC.Collect runs in the Finally whether or not the release
    ''' threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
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
    ''' True gives the export look (selection column hidden, white cells); False restores the screen
    ''' look with green tints and yellow for cash available.
    ''' </summary>
    Private Sub SetGridColor(v_bVisible As Boolean)

        Try
            If v_bVisible = True Then
                GvSelect.Visible = False
                GvAdditionalCash.AppearanceCell.BackColor = Color.White
                GvCapitalInOut.AppearanceCell.BackColor = Color.White
                GvActualBankBalance.AppearanceCell.BackColor = Color.White
                GvCashAvailable.AppearanceCell.BackColor = Color.White
            Else
                GvSelect.Visible = True
                GvAdditionalCash.AppearanceCell.BackColor = Color.LightGreen
                GvCapitalInOut.AppearanceCell.BackColor = Color.LightGreen
                GvActualBankBalance.AppearanceCell.BackColor = Color.LightGreen
                GvCashAvailable.AppearanceCell.BackColor = Color.LightYellow
            End If
        Catch ex As Exception
            ' Errors go through the same presentation policy as the print handler.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Forces black text on a white background for the detail area while the PDF pages are built.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.ForeColor = System.Drawing.Color.Black
        e.Graph.BackColor = System.Drawing.Color.White
    End Sub

End Class
