' Validates generation parameters for the generation type selected in cboGenerateType and loads
' cash holdings into a grid where rows can be ticked. It copies the ticked rows into a table for
' generation and reads per-stock figures from a spreadsheet's MarketCapital, DividendYield and
' PaidUpCapital sheets. RefreshHolding calls ValidateControl first and only queries the cash
' service when validation passes. RefreshHolding also adds the gcSelect and gcAccDate columns that
' gvCshHolding_CellValueChanged and GetDataToGenerateMMTrn later read by name, so the grid must be
' refreshed before rows can be collected. Smaller handlers manage the wait form, file and folder
' pickers, and dependent controls.
Imports FendarenServiceRef.RS_CashService.DsProGenBo
Imports System.IO
Imports DevExpress.Spreadsheet


Partial Public Class UcRPAd_HocGeneration
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Hold the most recent arrays passed to EnableCtl with False and True respectively; EnableCtl
    ''' is the only code here that writes them.
    ''' </summary>
    Dim arObjLock_All As Object()
    Dim arObjUnlock_All As Object()

    ''' <summary>
    ''' Switches each control between enabled and editable, or disabled and read-only, then records
    ''' the array as the current lock or unlock set. Members are reached late-bound, so every
    ''' element must expose Enabled and Properties.ReadOnly, as DevExpress editors do, or a runtime
    ''' error follows. A Nothing array changes nothing and leaves both stored arrays as they were.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj As Object(), ByVal v_bEnabled As Boolean)
        '----------------------------------------------------------------------
        ' In Params     : v_arObj as Object(), as array of object to enable/disable
        ' Out Params    : N/A
        ' Return        : N/A
        '----------------------------------------------------------------------
        If Not IsNothing(v_arObj) Then
            For Each obj In v_arObj
                obj.enabled = v_bEnabled
                obj.Properties.ReadOnly = Not v_bEnabled
            Next
            ' Only one of the two stored arrays is replaced per call, chosen by the flag.
            If v_bEnabled Then arObjUnlock_All = v_arObj
            If Not v_bEnabled Then arObjLock_All = v_arObj
        End If
    End Sub

    ''' <summary>
    ''' Each validation provider clears the error icons on its own control list, so icons left by an
    ''' earlier ValidateControl run for another generation type disappear.
    ''' </summary>
    Private Sub RemoveControlError()
        '----------------------------------------------------------------------
        ' Objectives    : Remove control error
        ' In Params     : N/A
        ' Out Params    : N/A
        ' Return        : N/A
        '----------------------------------------------------------------------
        For Each objControl As Object In objValidate
            dvpCpnMtr.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValidateCsh
            dvpCshMat.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValSplitFee
            dvpSplitFee.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValCurrencyShadow
            dvpCurrShadow.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValBondSecurity
            dvpBndSecurity.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValDEComputation
            dvpDEComputation.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValFundFee
            dvpFee.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValiBloomIntUFV
            dvpBloomIntUFV.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objValRollGL
            dvpRollGL.RemoveControlError(objControl)
        Next
        For Each objControl As Object In objISSHoldingReport
            dvpISSHoldingReport.RemoveControlError(objControl)
        Next
    End Sub
    ''' <summary>
    ''' Runs only the validation provider that belongs to the selected generation type and returns
    ''' False if it fails. Indices 0 and 1 share dvpCpnMtr, 12 and 13 share dvpMarketCapNYield, 14
    ''' to 19 all use dvpImpPriceExch4UT, and 21 runs no validation. Any other index, including -1
    ''' when nothing is selected, validates both dvpCpnMtr and dvpCshMat.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        '----------------------------------------------------------------------
        ' In Params     : N/A
        ' Out Params    : N/A
        ' Return        : True / False
        '----------------------------------------------------------------------
        Dim bValidateControl As Boolean

        Try
            ' Starts True, so the result becomes False only when one of the provider checks below
            ' fails.
            bValidateControl = True
            Select Case cboGenerateType.SelectedIndex
                Case 0, 1
                    If Not dvpCpnMtr.Validate Then bValidateControl = False
                Case 2
                    If Not dvpCshMat.Validate Then bValidateControl = False
                Case 3
                    If Not dvpSplitFee.Validate Then bValidateControl = False
                Case 4
                    If Not dvpFXGain.Validate Then bValidateControl = False
                Case 5
                    If Not dvpCurrShadow.Validate Then bValidateControl = False
                Case 6
                    If Not dvpBndSecurity.Validate Then bValidateControl = False
                Case 7
                    If Not dvpDEComputation.Validate Then bValidateControl = False
                Case 8
                    If Not dvpUpdateInvestmentType.Validate Then bValidateControl = False
                Case 9
                    If Not dvpFee.Validate Then bValidateControl = False
                Case 10
                    If Not dvpBloomIntUFV.Validate Then bValidateControl = False
                Case 11
                    If Not dvpRollGL.Validate Then bValidateControl = False
                Case 12, 13
                    If Not dvpMarketCapNYield.Validate Then bValidateControl = False
                Case 14
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 15
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 16
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 17
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 18
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 19
                    If Not dvpImpPriceExch4UT.Validate Then bValidateControl = False
                Case 20
                    If Not dvpMarginInterest.Validate Then bValidateControl = False
                Case 22
                    If Not dvpDailySchedulerReport.Validate Then bValidateControl = False
                Case 21
                Case Else
                    If Not dvpCpnMtr.Validate Then bValidateControl = False
                    If Not dvpCshMat.Validate Then bValidateControl = False
            End Select

            ' ISS Holding Report is matched by its display text rather than its index, and this
            ' check runs in addition to whichever case matched above.
            If cboGenerateType.Text = "ISS Holding Report" Then
                If Not dvpISSHoldingReport.Validate Then bValidateControl = False
            End If
        Catch ex As Exception
            ' When the policy asks for a rethrow the exception propagates; otherwise execution
            ' falls through and returns the flag as it stood when the failure occurred.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        Return bValidateControl

    End Function
    ''' <summary>
    ''' For generation type index 3 only, rgUTFlag is editable while the fund is the wildcard %%.
    ''' Choosing a specific fund disables it and resets it to its first option, so a fund-specific
    ''' run uses option 0.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        If cboGenerateType.SelectedIndex = 3 Then
            If sender.editvalue = "%%" Then
                rgUTFlag.Enabled = True
            Else
                rgUTFlag.Enabled = False
                rgUTFlag.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub cmbMasterId_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMasterId.EditValueChanged
        Try
            ' Shows the qInvType column of the row chosen in cmbMasterId.
            LabelCurrentInvtype.Text = cmbMasterId.GetColumnValue("qInvType")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' The manual refresh passes False, so an empty result is reported to the user.
    ''' </summary>
    Protected Sub BtnRefreshCshHolding_Click(sender As Object, e As EventArgs) Handles BtnRefreshCshHolding.Click

        Try
            RefreshHolding(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Clears the grid, validates, then loads holdings from the cash service using the stock cycle
    ''' index, the start date and the fund and stock filters. Passing True suppresses the no-records
    ''' message for callers that refresh without user interaction.
    ''' </summary>
    Sub RefreshHolding(bskipMsg As Boolean)
        Try
            ' Cleared first, so a failed validation or an empty result leaves no stale rows on
            ' screen.
            gcCshHolding.DataSource = Nothing

            If ValidateControl() Then
                ' Blank fund or stock codes are sent as %%, the same value
                ' cmbFundCode_EditValueChanged treats as the all-funds choice.
                DTCashMstHst = FendarenServiceRef.FendarenServices.CashService.GetMissOutMaturedCshHoldingToGenerateMaturity(cboStockCycle.SelectedIndex, CDate(dtpStartdate.EditValue), IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue), IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue))

                If DTCashMstHst.Rows.Count > 0 Then
                    ' These two columns are added on the client to the returned table. They hold
                    ' the user's tick and the editable accounting date, and other handlers in this
                    ' class read them back by name.
                    Dim _dtSelect As System.Data.DataColumn = New System.Data.DataColumn("gcSelect", GetType(Boolean))
                    Dim _dtAccDate As System.Data.DataColumn = New System.Data.DataColumn("gcAccDate", GetType(Date))
                    DTCashMstHst.Columns.Add(_dtSelect)
                    DTCashMstHst.Columns.Add(_dtAccDate)

                    ' Every row starts unticked, with its accounting date equal to its maturity
                    ' date, which is the lowest value the grid edit check accepts.
                    For i As Integer = 0 To DTCashMstHst.Rows.Count - 1
                        DTCashMstHst(i)("gcSelect") = False
                        DTCashMstHst(i)("gcAccDate") = DTCashMstHst(i)("MaturityDate")
                    Next

                    gcCshHolding.DataSource = DTCashMstHst
                    gvCshHolding.BestFitColumns()
                Else
                    If Not bskipMsg Then MessageBox.Show(MYLanguage.Str_NoRecordFound, MYLanguage.Str_NoRecordFound, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    gcCshHolding.DataSource = Nothing
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Keeps each row's accounting date on or after its maturity date: an earlier date is warned
    ''' about and reset. For example, with maturity on day 15, an entered day 10 is set back to day
    ''' 15, while day 20 is kept.
    ''' </summary>
    Private Sub gvCshHolding_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvCshHolding.CellValueChanged
        Try
            If e.Column.Name = "gcAccDate" Then
                If gvCshHolding.GetDataRow(e.RowHandle)("gcAccDate") < gvCshHolding.GetDataRow(e.RowHandle)("MaturityDate") Then
                    MessageBox.Show("Accounting date cannot be smaller than maturity date", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gvCshHolding.GetDataRow(e.RowHandle)("gcAccDate") = gvCshHolding.GetDataRow(e.RowHandle)("MaturityDate")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Fills the caller's table with one row per ticked grid row, copying the holding fields and
    ''' storing the user's gcAccDate under AccDate. The table must arrive without these columns,
    ''' because DataColumnCollection.Add throws on a duplicate name. Every column is typed String,
    ''' so dates and amounts are converted to text on assignment.
    ''' </summary>
    Private Sub GetDataToGenerateMMTrn(ByRef CSHMatureDT As System.Data.DataTable)
        Try
            CSHMatureDT.TableName = "CSHMatureDT"
            CSHMatureDT.Columns.Add(New DataColumn("qMasterID", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("qFundCode", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("PurchaseDate", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("MaturityDate", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("AccDate", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("UnitFaceValue", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("qStockCode", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("PurchaseYTM", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("qCPCode", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("CostFC", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("CostSC", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("MarketValueFC", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("qBankAccNo", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("AccruedInterest", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("CshMstAccruedValuation", GetType(String)))
            CSHMatureDT.Columns.Add(New DataColumn("ParcelID", GetType(String)))

            ' Row handles 0 to RowCount - 1 cover only the rows the view currently shows, in its
            ' current sort order, so a ticked row hidden by a grid filter is not collected.
            For i As Integer = 0 To gvCshHolding.RowCount - 1
                If gvCshHolding.GetRowCellValue(i, "gcSelect") = True Then
                    Dim dr As System.Data.DataRow
                    dr = CSHMatureDT.NewRow
                    dr("qMasterID") = gvCshHolding.GetRowCellValue(i, "qMasterID")
                    dr("qFundCode") = gvCshHolding.GetRowCellValue(i, "qFundCode")
                    dr("PurchaseDate") = gvCshHolding.GetRowCellValue(i, "PurchaseDate")
                    dr("MaturityDate") = gvCshHolding.GetRowCellValue(i, "MaturityDate")
                    ' AccDate takes the user-editable gcAccDate rather than the table's own
                    ' MaturityDate.
                    dr("AccDate") = gvCshHolding.GetRowCellValue(i, "gcAccDate")
                    dr("UnitFaceValue") = gvCshHolding.GetRowCellValue(i, "UnitFaceValue")
                    dr("qStockCode") = gvCshHolding.GetRowCellValue(i, "qStockCode")
                    dr("PurchaseYTM") = gvCshHolding.GetRowCellValue(i, "PurchaseYTM")
                    dr("qCPCode") = gvCshHolding.GetRowCellValue(i, "qCPCode")
                    dr("CostFC") = gvCshHolding.GetRowCellValue(i, "CostFC")
                    dr("CostSC") = gvCshHolding.GetRowCellValue(i, "CostSC")
                    dr("MarketValueFC") = gvCshHolding.GetRowCellValue(i, "MarketValueFC")
                    dr("qBankAccNo") = gvCshHolding.GetRowCellValue(i, "qBankAccNo")
                    dr("AccruedInterest") = gvCshHolding.GetRowCellValue(i, "AccruedInterest")
                    dr("CshMstAccruedValuation") = gvCshHolding.GetRowCellValue(i, "CshMstAccruedValuation")
                    dr("ParcelID") = gvCshHolding.GetRowCellValue(i, "ParcelID")
                    CSHMatureDT.Rows.Add(dr)
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reads every worksheet of the file named in CmbPath into a table of category, date, stock
    ''' code and value. Sheets named MarketCapital and DividendYield set the category to their own
    ''' name, and PaidUpCapital sets it to PaidUpCap. On each sheet, cell B1 gives the date for all
    ''' of that sheet's rows, column A the stock code and column D the value.
    ''' </summary>
    Private Function ImportDivNMarketCap() As DataTable
        Dim workbook As New Workbook()
        Try

            Dim dt As New DataTable()
            dt.TableName = "dtImpoprt"
            dt.Columns.Add("Category", GetType(String))
            dt.Columns.Add("HistoryDate", GetType(Date))
            dt.Columns.Add("qStockCode", GetType(String))
            dt.Columns.Add("Value", GetType(Decimal))

            Dim filePath As String = CmbPath.Text
            Dim sCategory As String

            If File.Exists(filePath) Then
                Dim xlsPtr As IntPtr = IntPtr.Zero

                Using Worksh As Workbook = New Workbook()
                Worksh.LoadDocument(filePath)
                Dim drUpload As DataRow
                For ii As Integer = 0 To Worksh.Worksheets.Count - 1
                    If Worksh.Worksheets(ii).Name = "MarketCapital" Then sCategory = "MarketCapital"
                    If Worksh.Worksheets(ii).Name = "DividendYield" Then sCategory = "DividendYield"
                    If Worksh.Worksheets(ii).Name = "PaidUpCapital" Then sCategory = "PaidUpCap"

                    Dim maxNrow As Integer = 5000
                    ' B1 must hold text that CDate can parse, or the whole import fails through
                    ' the exception policy.
                    Dim priceDate As Date = CDate(Worksh.Worksheets(ii).Range("B1").Value.ToString)


                    ' Scanning starts below the header at row 2, and maxNrow caps it at row 5000,
                    ' so at most 4999 rows are read per sheet.
                    For i As Integer = 2 To maxNrow
                        ' The sheet's scan ends at the first A cell whose value compares equal to
                        ' Nothing.
                        If Worksh.Worksheets(ii).Range("A" & i).Value = Nothing Then
                            Exit For
                        End If

                        ' A cells whose text is empty are skipped without ending the scan.
                        If Worksh.Worksheets(ii).Range("A" & i).Value.ToString <> "" Then
                            drUpload = dt.NewRow
                            drUpload(dt.Columns("Category")) = sCategory
                            drUpload(dt.Columns("HistoryDate")) = priceDate
                            drUpload(dt.Columns("qStockCode")) = Worksh.Worksheets(ii).Range("A" & i).Value.ToString
                            ' Column D is parsed with CDbl and stored in the Decimal column;
                            ' non-numeric text raises an exception that aborts the import.
                            drUpload(dt.Columns("Value")) = CDbl(Worksh.Worksheets(ii).Range("D" & i).Value.ToString)

                            dt.Rows.Add(drUpload)
                        End If

                    Next
                Next
                End Using
                Return dt
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Dim xlsPtr As IntPtr = IntPtr.Zero
                Throw
            End If
        Finally
            workbook.Dispose()
        End Try
    End Function


    Private Sub GroupControl1_Paint(sender As Object, e As PaintEventArgs) Handles GroupControl1.Paint

    End Sub

    'SplashScreen
    Private Sub ShowWaitForm(bCaption As Boolean)
        ' True closes any open wait form before showing a new FormProcessing over this control, so
        ' a second call does not find one already open; False only closes it.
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
    ''' Sets the wait form's caption and description; " Please wait..." is appended to the
    ''' description, so the default empty text shows just that suffix.
    ''' </summary>
    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a single-file picker for spreadsheet or CSV files and copies the chosen path into
    ''' CmbPath, which ImportDivNMarketCap reads. A cancelled dialog leaves FileName empty, so the
    ''' previous path is kept.
    ''' </summary>
    Private Sub CmbPath_Click(sender As Object, e As EventArgs) Handles CmbPath.Click
        Dim path As New OpenFileDialog()
        path.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm;*.csv"
        path.Multiselect = False
        path.ShowDialog()
        If path.FileName <> "" Then
            CmbPath.Text = path.FileName
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder is stored in the button edit only when the dialog returns OK.
    ''' </summary>
    Private Sub btnEditSelectFolder_ButtonClick(sender As Object, e As EventArgs) Handles btnEditSelectFolder.ButtonClick
        Try
            Dim dlg As New DevExpress.XtraEditors.XtraFolderBrowserDialog
            dlg.DialogStyle = DevExpress.Utils.CommonDialogs.FolderBrowserDialogStyle.Wide
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                btnEditSelectFolder.EditValue = dlg.SelectedPath
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shows the fund mapping list modally; the Using block disposes the form once it closes.
    ''' </summary>
    Private Sub BtnMapFund_Click(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Using fCTMMapFundListObj As New FormCTMMapFundList
                fCTMMapFundListObj.ShowDialog()
            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
