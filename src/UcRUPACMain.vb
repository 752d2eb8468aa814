' Provides a user control for multi-asset-class unit pricing of one selected pool on one value
' date, with two views: a grid of fund pricing rows and a pivot grid of investment pool amounts.
' The Show button runs a fixed sequence: it fetches the pool count, rebuilds the pivot's pool
' fields, labels them with assigned funds, then loads both tables from the pricing service. The
' Generate and Close buttons send the codes and dates of ticked grid rows as pipe-joined strings
' and then reload the data. The Export button writes the pivot to an .xls file and adds a sheet
' holding the grid rows. Most handlers pass errors to the "PresentationPolicy" exception policy
' and rethrow only when the policy asks for it.
Imports FendarenCommonLib
Imports FendarenCommonLib.Common
Imports Microsoft.Office.Interop
Imports FendarenServiceRef

Imports System.IO
Public Class UcRUPACMain

#Region "Member declaration/definition"
    Dim sFileName As String
    Dim sCloseFlag As String
    ''' <summary>
    ''' Read once when the control is built; the constructor and the Cancel button both reset the
    ''' date picker to this business date.
    ''' </summary>
    Dim dtBizdate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the pricing rows bound to the main grid; replaced on each load, which also gives it a
    ''' fresh "Select" column.
    ''' </summary>
    Dim DT As New DataTable
    Dim DTInvPool As New DataTable
    ''' <summary>
    ''' Number of pools for the selected pool ID; the default of 10 applies only until Show fetches
    ''' the real count.
    ''' </summary>
    Dim iPoolNo As Integer = 10
    ''' <summary>
    ''' Pipe-joined fund codes and value dates of the ticked rows, filled by GetListFromGV before
    ''' Generate or Close.
    ''' </summary>
    Dim sFundList As String
    Dim sDateList As String
    Dim sMesg As String = ""
    ''' <summary>
    ''' Grows to a sum such as "[CashPool]+[Pool2]+" while pool fields are added, then feeds the
    ''' total field's expression.
    ''' </summary>
    Dim sUBoundExp As String = ""
    ''' <summary>
    ''' Excel handles used only during export; the COM reference is released when the export ends.
    ''' </summary>
    Dim ExcelApp As Excel.Application
    Dim ExcelWb As Excel.Workbook
#End Region

    ''' <summary>
    ''' Sets every caption, button text, header and super tip from the language resources, so it
    ''' must run after InitializeComponent has created the controls.
    ''' </summary>
    Private Sub ApplyUIText()
        lblPoolID.Text = MYLanguage.Lbl_PoolID
        lblValueDate.Text = MYLanguage.Lbl_ValueDate

        gccuFundCode.Caption = MYLanguage.Col_uFundCode
        gccuFundName.Caption = MYLanguage.Col_uFundName
        gccValDate.Caption = MYLanguage.Col_ValueDate
        gccLastValDate.Caption = MYLanguage.Col_LastValueDate
        gccNAV.Caption = MYLanguage.Col_NAV
        gccBuyPrice.Caption = MYLanguage.Col_BuyPrice
        gccSellPrice.Caption = MYLanguage.Col_SellPrice
        LastBuyPrice.Caption = MYLanguage.Col_LastBuyPrice
        LastSellPrice.Caption = MYLanguage.Col_LastSellPrice
        gccCheck1.Caption = MYLanguage.Col_Check
        gccCloseFlag.Caption = MYLanguage.Col_CloseFlag
        pvtInvPool.Caption = MYLanguage.Col_InvestmentPools
        pvtGridType.Caption = MYLanguage.Col_Type
        pvtGridItems.Caption = MYLanguage.Col_Item
        PvtGridTotal.Caption = MYLanguage.Col_Total

        btnShow.Text = MYLanguage.Btn_Show
        btnGenerate.Text = MYLanguage.Btn_Generate
        btnInput.Text = MYLanguage.Btn_Input
        btnCloseFund.Text = MYLanguage.Btn_CloseFund
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnExport.Text = MYLanguage.Btn_Export
        btnChangeDate.Text = MYLanguage.Btn_ChangeDate

        gcMACMain.Text = MYLanguage.Hdr_MultiAssetClassPricing
        grpACMain.Text = MYLanguage.Hdr_UnitPriceAsAt
        gcProcessUpdate.Text = MYLanguage.Hdr_ProcessUpdate
        TPACUnitPrice.Text = MYLanguage.Hdr_PortfolioUnitPricing
        TPACInvPools.Text = MYLanguage.Hdr_InvestmentPools


        cmbPoolID.SuperTip = GetSuperTips(MYLanguage.Str_PoolID, MYLanguage.Str_SelectPoolID)
        dtpValDate.SuperTip = GetSuperTips(MYLanguage.Col_ValueDate, MYLanguage.Stc_ValueDate)
        btnShow.SuperTip = GetSuperTips(MYLanguage.Btn_Show, MYLanguage.Stc_ShowMACPricingData)
        btnGenerate.SuperTip = GetSuperTips(MYLanguage.Btn_Generate, MYLanguage.Stc_GenerateMACPricing)
        btnInput.SuperTip = GetSuperTips(MYLanguage.Stt_MACInput, MYLanguage.Stc_MACInput)
        btnCloseFund.SuperTip = GetSuperTips(MYLanguage.Str_CloseFunds, MYLanguage.Stc_CloseUFund)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Reset)
        btnExport.SuperTip = GetSuperTips(MYLanguage.Btn_ExportToExcel, MYLanguage.Stc_ExportToExcel)
        btnChangeDate.SuperTip = GetSuperTips(MYLanguage.Btn_ChangeDate, MYLanguage.Stc_MACChangeDate)
    End Sub

    ''' <summary>
    ''' Event handlers are attached after the UI text is set, and the grids are cleared before the
    ''' default date is shown.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ApplyUIText()

        AddHandler cmbPoolID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbPoolID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        Initialize()
        dtpValDate.DateTime = dtBizdate
    End Sub

    ''' <summary>
    ''' Opening the dropdown reloads the pool list with no filter key, so the lookup pattern becomes
    ''' "%%" and matches every pool.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text is used as a search key, so the list shows only pools containing it; nothing
    ''' happens while the text is empty.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The control's name, not its type, selects the lookup, so only a control named cmbPoolID (in
    ''' any case) gets data. The key is wrapped as "%key%" for a contains-match. SetCMB gets
    ''' pipe-separated field names, captions and widths that line up by position: qPoolID at 100 and
    ''' PoolIDName at 250.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPOOLID"
                    Dim dtPoolID As New DataTable
                    dtPoolID = FendarenServices.AssetClassPricingService.GetPoolID("%" & v_sKey & "%")
                    SetCMB(v_ObjCmb, dtPoolID, "qPoolID|PoolIDName", MYLanguage.Str_PoolID & "|" & MYLanguage.Str_PoolIDName, "100|250", ModNameLST.ColumnWith.VisibleColumn, ModNameLST.ColumnWith.UnvisibleColumn)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unbinds both grids and resets the header to its plain text without a date or pool, so no
    ''' data from an earlier pool stays on screen.
    ''' </summary>
    Private Sub Initialize()
        Try
            Me.gcACPricingMain.DataSource = Nothing
            PvtGCInvPool.DataSource = Nothing
            grpACMain.Text = MYLanguage.Hdr_UnitPriceAsAt

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' An empty pool selection stops here with a prompt. Otherwise the order matters: the pool
    ''' count must be known before old pivot fields are removed and new ones added, and the fields
    ''' must exist before GetPoolDetails can append fund codes to their captions.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.Click
        Try
            If Me.cmbPoolID.Text = "" Then
                MessageBox.Show(MYLanguage.Str_SelectPoolID & "!", MYLanguage.Str_NoSelection, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                Initialize()
                iPoolNo = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetTotPoolNo(cmbPoolID.EditValue)
                InitializePvtGrid()
                AddColumnToGrid()
                GetPoolDetails()
                ImportACPricingTrn()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both tables are filtered by the picker's value date and the selected pool; "%%" is the
    ''' match-all fund filter. The pool table's Type and Items text is translated row by row before
    ''' binding.
    ''' </summary>
    Sub ImportACPricingTrn()
        Try
            DT = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetACPricingTrnMain("%%", Me.dtpValDate.DateTime, cmbPoolID.EditValue)
            DTInvPool = FendarenServiceRef.FendarenServices.AssetClassPricingService.ProcessInvPool(Me.dtpValDate.EditValue, False, "%%", cmbPoolID.EditValue, iPoolNo)

            If Not DTInvPool Is Nothing Then
                For i As Integer = 0 To DTInvPool.Rows.Count - 1
                    DTInvPool(i)("Type") = ConvertDataLanguage(DTInvPool(i)("Type").ToString)
                    DTInvPool(i)("Items") = ConvertDataLanguage(DTInvPool(i)("Items").ToString)
                Next i
            End If

            ' DT is a new table from the service on each call, so adding the column here does not
            ' collide with an earlier one. Each row starts ticked, which means Generate and Close
            ' act on every fund unless the user unticks rows.
            Dim column = New DataColumn("Select", GetType(Boolean))
            DT.Columns.Add(column)

            For i As Integer = 0 To DT.Rows.Count - 1
                DT(i)("Select") = True
            Next i

            gcACPricingMain.DataSource = DT
            gvACPricingMain.BestFitColumns()
            ' The header shows the loaded date and pool, e.g. the header text, then " 31/03/2024 -
            ' P01" for pool P01.
            grpACMain.Text = MYLanguage.Hdr_UnitPriceAsAt & " " & Me.dtpValDate.DateTime & " - " & cmbPoolID.EditValue
            PvtGCInvPool.DataSource = DTInvPool

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears both grids and restores the business date; the pool selection is kept.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Try
            Initialize()
            dtpValDate.DateTime = dtBizdate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the record form for the focused row, passing its fund code, value date and last value
    ''' date plus the current pool count and pool ID.
    ''' </summary>
    Private Sub gcACPricingMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gcACPricingMain.DoubleClick
        Try
            Dim sUFCode As String
            Dim dtValdate As Date
            Dim dtLastValdate As Date
            sUFCode = gvACPricingMain.GetFocusedRowCellValue(gccuFundCode)
            dtValdate = gvACPricingMain.GetFocusedRowCellValue(gccValDate)
            dtLastValdate = gvACPricingMain.GetFocusedRowCellValue(gccLastValDate)
            Dim f As FormACPricingRecord = New FormACPricingRecord(sUFCode, dtValdate, dtLastValdate, iPoolNo, cmbPoolID.EditValue)
            f.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' If any ticked row already has close flag "T", the whole request is refused and no fund is
    ''' closed. Either way the grid is reloaded afterwards, so it matches the server state after a
    ''' success, a failure or a refusal.
    ''' </summary>
    Private Sub btnCloseFund_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseFund.Click
        Try
            Dim bCloseAC As Boolean

            GetListFromGV(sFundList, sDateList, sCloseFlag)
            If sCloseFlag = "T" Then
                MessageBox.Show(MYLanguage.Str_uFundClosedDesc, MYLanguage.Str_uFundClosed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' The service receives the ticked fund codes and their per-row value dates in
                ' matching pipe-joined order. sMesg is shown in the process memo only when the
                ' call returns True.
                bCloseAC = FendarenServiceRef.FendarenServices.AssetClassPricingService.CloseACPricingByFund(sFundList, sDateList, sMesg, Me.dtpValDate.EditValue, cmbPoolID.EditValue, iPoolNo)
                If bCloseAC Then
                    MessageBox.Show(MYLanguage.Str_Done & "!", MYLanguage.Str_CloseFunds, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    MemoEditProcUpdate.Text = sMesg
                Else
                    MessageBox.Show(MYLanguage.Str_UnableGenPricing & "!", MYLanguage.Str_ErrorGenPricing, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ImportACPricingTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same close-flag check as Close, but sends only the fund list; pricing uses the
    ''' picker's value date for every fund.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGenerate.Click
        Try
            Dim bGeneratePricing As Boolean
            GetListFromGV(sFundList, sDateList, sCloseFlag)
            If sCloseFlag = "T" Then
                MessageBox.Show(MYLanguage.Str_uFundClosedDesc, MYLanguage.Str_uFundClosed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                bGeneratePricing = FendarenServiceRef.FendarenServices.AssetClassPricingService.ProcessMACPricing(sFundList, Me.dtpValDate.EditValue, iPoolNo, sMesg, cmbPoolID.EditValue)
                If bGeneratePricing Then
                    MessageBox.Show(MYLanguage.Str_Done & "!", MYLanguage.Str_GeneratePricing, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    MemoEditProcUpdate.Text = sMesg
                Else
                    MessageBox.Show(MYLanguage.Str_UnableGenPricing & "!", MYLanguage.Str_ErrorGenPricing, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ImportACPricingTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The r_ parameters are filled through ByRef, and the handlers pass the sFundList, sDateList
    ''' and sCloseFlag fields in. The loop walks row indexes 0 to DT.Rows.Count - 1 in the view and
    ''' keeps rows whose gccSelect cell is True.
    ''' </summary>
    Private Sub GetListFromGV(ByRef r_sFundList As String, ByRef r_sDateList As String, ByRef r_sCloseFlag As String)
        Try
            Dim iRowCount As Integer
            iRowCount = DT.Rows.Count - 1
            sFundList = ""
            sDateList = ""
            ' The flag starts at "N" and becomes "T" once any ticked row has close flag "T"; it
            ' never switches back during the loop.
            r_sCloseFlag = "N"

            For i As Integer = 0 To iRowCount
                If gvACPricingMain.GetRowCellValue(i, gccSelect) = True Then
                    ' Each code and date is followed by "|", so ticked rows A and B give "A|B|"
                    ' and "d1|d2|" before the last character is cut below.
                    r_sFundList = Trim(r_sFundList) + gvACPricingMain.GetRowCellValue(i, gccuFundCode) + "|"
                    r_sDateList = Trim(r_sDateList) + gvACPricingMain.GetRowCellValue(i, gccValDate) + "|"
                    If CStr(gvACPricingMain.GetRowCellValue(i, gccCloseFlag)) = "T" Then
                        r_sCloseFlag = "T"
                    End If

                End If
            Next

            Dim intLength1 As Integer = Len(r_sFundList)
            Dim intLength2 As Integer = Len(r_sDateList)
            ' Drops the trailing pipe, giving "A|B" and "d1|d2".
            r_sFundList = Strings.Left(r_sFundList, intLength1 - 1)
            r_sDateList = Strings.Left(r_sDateList, intLength2 - 1)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Opens the unit input screen for the current pool and picker date; the grid is not reloaded
    ''' when it closes.
    ''' </summary>
    Private Sub btnInput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInput.Click
        Try
            Dim scrFormAC As FormACUnitInputScr = New FormACUnitInputScr(cmbPoolID.EditValue, dtpValDate.DateTime)
            scrFormAC.ShowDialog()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Object: To show funds assigned to pool
    ''' </summary>
    ''' <remarks></remarks>
    Sub GetPoolDetails()
        ' For each pool assigned to the selected pool ID, finds the pivot field whose FieldName
        ' equals its Pools value and appends ": fundcode" to its caption. The fields are created
        ' fresh by AddColumnToGrid just before this runs, so repeated Show clicks do not add the
        ' suffix twice.
        Try
            Dim dtPoolDetails As New FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.BoAAAACFundPoolAssignedDataTable
            dtPoolDetails = FendarenServiceRef.FendarenServices.AssetClassPricingService.GetPoolDetails(cmbPoolID.EditValue, "%%")
            ' With no assigned pools, the user is told to set up fund assignment; the pivot keeps
            ' its plain captions.
            If dtPoolDetails.Rows.Count > 0 Then
                For i As Integer = 0 To dtPoolDetails.Rows.Count - 1
                    For Each item As DevExpress.XtraPivotGrid.PivotGridFieldBase In PvtGCInvPool.Fields
                        If item.FieldName = dtPoolDetails(i).Pools Then
                            item.Caption = item.Caption & ": " & dtPoolDetails(i).qFundCode
                        End If
                    Next
                Next
            Else
                MessageBox.Show(MYLanguage.Str_MACAssignedFund, MYLanguage.Str_FundSetting, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Create column of cash pool and unit pool
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddColumnToGrid()
        ' Pool 1 becomes the "CashPool" field and pools 2 to iPoolNo become "Pool2", "Pool3" and
        ' so on. All are numeric data fields with negatives in brackets and AreaIndex equal to
        ' their pool number.
        Try
            sUBoundExp = ""
            ' For iPoolNo = 3 the fields are CashPool, Pool2 and Pool3, and the expression builds
            ' up to "[CashPool]+[Pool2]+[Pool3]+".
            For i As Integer = 1 To iPoolNo

                If i <> 1 Then

                    Dim Field As New DevExpress.XtraPivotGrid.PivotGridField
                    PvtGCInvPool.Fields.Add(Field)
                    Field.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
                    Field.FieldName = "Pool" & i
                    Field.Caption = MYLanguage.Str_Pool & " " & i
                    Field.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Field.CellFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
                    Field.Width = 150
                    Field.AreaIndex = i
                    sUBoundExp = sUBoundExp & "[Pool" & i & "]" & "+"
                Else
                    Dim Field As New DevExpress.XtraPivotGrid.PivotGridField
                    PvtGCInvPool.Fields.Add(Field)
                    Field.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
                    Field.FieldName = "CashPool"
                    Field.Caption = MYLanguage.Str_CashPool
                    Field.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Field.CellFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
                    Field.Width = 150
                    Field.AreaIndex = i
                    sUBoundExp = sUBoundExp & "[CashPool]" & "+"

                End If
            Next

            'Field for Grand total
            PvtGridTotal.Width = 150
            ' Puts the total after the last pool. The "0" closes the trailing "+", so three pools
            ' give "[CashPool]+[Pool2]+[Pool3]+0", and zero pools give just "0".
            PvtGridTotal.AreaIndex = iPoolNo + 1
            PvtGridTotal.UnboundExpression = sUBoundExp & "0"
            PvtGridTotal.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            PvtGridTotal.CellFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The pivot is exported first with merged row and column values, then opened in a visible
    ''' Excel instance where a sheet of grid rows is added and the file is saved again under the
    ''' same name.
    ''' </summary>
    Sub ExportToExcelRawData()
        Try

            ' Any existing file at the chosen path is deleted first; the save dialog's overwrite
            ' prompt is the only confirmation the user gets.
            If IO.File.Exists(sFileName) = True Then
                IO.File.Delete(sFileName)
            End If

            PvtGCInvPool.OptionsPrint.MergeColumnFieldValues = True
            PvtGCInvPool.OptionsPrint.MergeRowFieldValues = True
            PvtGCInvPool.ExportToXls(sFileName)

            ExcelApp = New Excel.Application
            ExcelApp.Visible = True
            ExcelApp.Workbooks.Open(Path.GetFullPath(sFileName))

            ' Adding another sheet
            Dim sWorkSheetName As String = "AcPricingTrn"
            ' Sheets.Add makes the new sheet active, which is why naming ActiveSheet names the new
            ' sheet.
            ExcelApp.Sheets.Add()
            ExcelApp.ActiveSheet.name = sWorkSheetName

            ' Adding column's headers
            Dim iColCount As Integer = gvACPricingMain.Columns.Count
            For i As Integer = 1 To iColCount
                ' Excel cells are 1-based while grid columns are 0-based, so column i gets the
                ' caption of grid column i - 1. Every column in the Columns collection is written,
                ' whether or not it is visible.
                ExcelApp.Sheets(sWorkSheetName).Cells(1, i) = gvACPricingMain.Columns.Item(i - 1).Caption
            Next

            ' Adding rows
            Dim iRowCount As Integer = gvACPricingMain.RowCount

            For i As Integer = 0 To iRowCount - 1
                For j As Integer = 0 To iColCount - 1
                    ' Data starts on row 2 under the headers; each value is written as text
                    ' through ToString.
                    ExcelApp.Sheets(sWorkSheetName).Cells(i + 2, j + 1) = gvACPricingMain.GetRowCellValue(i, gvACPricingMain.Columns.Item(j)).ToString
                Next
            Next

            ' Ajust cells and save
            ExcelApp.Range("1:" & iRowCount + 2).Font.Size = 8
            ExcelApp.Range("1:1").EntireRow.Font.Bold = True
            ExcelApp.Range("1:1").EntireRow.Interior.Color = Drawing.ColorTranslator.ToOle(Drawing.Color.LightGoldenrodYellow)

            ExcelApp.Columns.AutoFit()
            ' Alerts are turned off so SaveAs overwrites the file just exported without asking,
            ' and are turned back on afterwards.
            ExcelApp.DisplayAlerts = False
            ExcelApp.ScreenUpdating = False
            ExcelApp.ActiveCell.Worksheet.SaveAs(sFileName)
            ExcelApp.DisplayAlerts = True
            ExcelApp.ScreenUpdating = True
            MessageBox.Show(MYLanguage.Str_Done & "!", MYLanguage.Btn_ExportToExcel, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Runs on success and on failure; only the COM reference is released, and the Excel
            ' window stays open for the user.
            releaseObject(ExcelApp)
        End Try
    End Sub

    ''' <summary>
    ''' ReleaseComObject drops the runtime wrapper's hold on the COM object; GC.Collect in Finally
    ''' lets any other unreferenced wrappers be finalized. Any failure in the release is swallowed.
    ''' </summary>
    Private Sub releaseObject(obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click

        Try
            Dim sfdFile As New SaveFileDialog
            ' The filter allows only .xls; a cancelled dialog leaves FileName empty, so no export
            ' runs.
            sfdFile.Filter = "Excel file|*.xls"
            sfdFile.ShowDialog()
            If sfdFile.FileName <> "" Then
                sFileName = sfdFile.FileName
                ExportToExcelRawData()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Object: To initialize pivotgrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializePvtGrid()
        ' Removes Pool2 up to Pool n, where n is the number of visible data fields, and then
        ' CashPool, so AddColumnToGrid can add a set that fits the new pool count. Names that are
        ' not found are skipped, and the total field is left in place.
        Try
            Dim iColCount As Integer = PvtGCInvPool.Fields.GetVisibleFieldCount(DevExpress.XtraPivotGrid.PivotArea.DataArea)
            Dim pvtPoolRemove As DevExpress.XtraPivotGrid.PivotGridField
            Dim pvtCashPoolRemove As DevExpress.XtraPivotGrid.PivotGridField
            For i As Integer = 2 To iColCount
                If Not PvtGCInvPool.Fields.Item("Pool" & i) Is Nothing Then
                    pvtPoolRemove = PvtGCInvPool.Fields.Item("Pool" & i)
                    PvtGCInvPool.Fields.Remove(pvtPoolRemove)
                End If
            Next

            If Not PvtGCInvPool.Fields.Item("CashPool") Is Nothing Then
                pvtCashPoolRemove = PvtGCInvPool.Fields.Item("CashPool")
                PvtGCInvPool.Fields.Remove(pvtCashPoolRemove)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the value-date change form without handling errors and without reloading this
    ''' control's data.
    ''' </summary>
    Private Sub btnChangeDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeDate.Click

        Dim scrFormAC As FormACChangeValDate = New FormACChangeValDate
        scrFormAC.ShowDialog()
    End Sub
End Class
