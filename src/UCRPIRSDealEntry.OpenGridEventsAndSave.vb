' Handles keyboard row editing, date-field syncing, transaction-mode switching and saving for the
' IRS tab and the CRS tab of a deal entry control. Choosing a transaction type sets a mode/code
' pair (sVTrnMode/sVTrnCode or sCTrnMode/sCTrnCode), re-initialises the tab, rebinds gcIRS for
' OPEN, and sets button visibility from the mode. The grid key handler adds or deletes rows only
' while bVNew or bCNew is set. Saving reads the bound table back from the grid by selected tab,
' then runs veto, stock code, approval and validation checks in order before calling
' ProcessingService.SaveIRSTrn.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTab.ViewInfo
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub gcIRSOpenView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gcIRSOpenView.InvalidRowException
        ' NoAction stops the grid showing its default error message when row validation fails.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Wired to KeyDown of both views despite its name; the late-bound sender.NAME chooses which
    ''' view's table and permission flag apply.
    ''' </summary>
    Private Sub gcIRSOpenView_KeyUp(sender As Object, e As KeyEventArgs) Handles gcIRSOpenView.KeyDown, gvCCIRS.KeyDown
        Try
            Dim v_iRowCount As Integer
            Select Case sender.NAME
                Case "gcIRSOpenView"
                    ' Index of the last row, or -1 when the view has no rows.
                    v_iRowCount = gcIRSOpenView.RowCount - 1

                    ' And does not short-circuit, but both operands are plain booleans, so editing
                    ' keys only act while bVNew is set.
                    If e.KeyCode = Keys.Insert And bVNew Then
                        ' A new row is added only if the last row already has a non-zero
                        ' UnitFaceValue or the grid is empty. With three rows, row 2 is checked,
                        ' so blank rows cannot pile up.
                        If gcIRSOpenView.GetRowCellValue(v_iRowCount, "UnitFaceValue") <> 0 Or v_iRowCount < 0 Then
                            AddNewGridRow(DTVIRS)
                            e.Handled = True
                        End If
                    End If

                    ' Return adds a row under the same rule as Insert.
                    If e.KeyCode = Keys.Return And bVNew Then
                        If gcIRSOpenView.GetRowCellValue(v_iRowCount, "UnitFaceValue") <> 0 Or v_iRowCount < 0 Then
                            AddNewGridRow(DTVIRS)
                            e.Handled = True
                        End If
                    End If

                    If e.KeyCode = Keys.Delete And bVNew Then
                        ' Delete removes the focused row, not the last one, reusing the variable
                        ' as a row handle.
                        v_iRowCount = gcIRSOpenView.FocusedRowHandle
                        DirectCast(gcIRSOpenView, GridView).DeleteRow(v_iRowCount)
                        e.Handled = True
                    End If

                Case "gvCCIRS"
                    ' The CRS branch mirrors the IRS branch against DTCCIRS and the bCNew flag.
                    v_iRowCount = gvCCIRS.RowCount - 1
                    If e.KeyCode = Keys.Insert And bCNew Then
                        If gvCCIRS.GetRowCellValue(v_iRowCount, "UnitFaceValue") <> 0 Or v_iRowCount < 0 Then
                            AddNewGridRow(DTCCIRS)
                            e.Handled = True
                        End If
                    End If

                    If e.KeyCode = Keys.Return And bCNew Then
                        If gvCCIRS.GetRowCellValue(v_iRowCount, "UnitFaceValue") <> 0 Or v_iRowCount < 0 Then
                            AddNewGridRow(DTCCIRS)
                            e.Handled = True
                        End If
                    End If

                    If e.KeyCode = Keys.Delete And bCNew Then
                        ' The focused handle is read late-bound from sender, which here is
                        ' gvCCIRS.
                        v_iRowCount = sender.FocusedRowHandle
                        DirectCast(gvCCIRS, GridView).DeleteRow(v_iRowCount)
                        e.Handled = True
                    End If

            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy result asks for it; otherwise it is
            ' handled by the policy and swallowed.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcIRSOpenView_ShownEditor(sender As Object, e As EventArgs) Handles gcIRSOpenView.ShownEditor
        Try
            Dim v_View As GridView = CType(sender, GridView)
            Dim FocusColumn As GridColumn = v_View.FocusedColumn

            Dim editor As LookUpEdit
            ' Opening the fund code lookup's popup as soon as its editor appears saves the user a
            ' click. A non-LookUpEdit editor would make the cast throw into the catch.
            If (FocusColumn Is gccFundCode) Then
                editor = CType(v_View.ActiveEditor, LookUpEdit)
                editor.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Control_LostFocus(sender As Object, e As EventArgs) Handles dtpAccDate.LostFocus, dtpLCD.LostFocus, dtpDealDate.LostFocus, dtpCDealDate.LostFocus, dtpCAccDate.LostFocus, dtpCLCD.LostFocus
        Try
            ' Leaving a deal date copies it to the accounting date. That fires
            ' Control_EditValueChanged, which copies it on to the settlement date.
            If sender.name = "dtpDealDate" Then dtpAccDate.DateTime = dtpDealDate.DateTime
            If sender.name = "dtpCDealDate" Then dtpCAccDate.DateTime = dtpCDealDate.DateTime

            If sender.name = "dtpLCD" Then
                dtpValueDate.DateTime = dtpLCD.DateTime

                ' The next coupon date is the LCD plus the fixed tenor in months, passed through
                ' GetWorkDay. For example, LCD 31 Jan with tenor 3 gives 30 Apr from DateAdd
                ' before adjustment.
                If txtFixTenor.Text <> 0 Then
                    Dim v_dtDate As Date = DateAdd(DateInterval.Month, CInt(txtFixTenor.Text), dtpLCD.EditValue)
                    dtpNCD.EditValue = UtilityService.GetWorkDay(v_dtDate, 0, sGlobalCountryCode)
                End If
            End If

            ' Same value-date and next-coupon logic for the CRS tab, using its own tenor field.
            If sender.name = "dtpCLCD" Then
                dtpCValueDate.DateTime = dtpCLCD.DateTime

                If txtCFixTenor.Text <> 0 Then
                    Dim v_dtDate As Date = DateAdd(DateInterval.Month, CInt(txtCFixTenor.Text), dtpCLCD.EditValue)
                    dtpCNCD.EditValue = UtilityService.GetWorkDay(v_dtDate, 0, sGlobalCountryCode)
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The settlement date always follows the accounting date. In buy mode the purchase date is
    ''' also taken from the deal date.
    ''' </summary>
    Private Sub Control_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccDate.EditValueChanged, dtpCAccDate.EditValueChanged
        If sender.name = "dtpAccDate" Then
            dtpSettleDate.EditValue = dtpAccDate.EditValue
            If sVTrnMode = "B" Then dtPurchaseDate = dtpDealDate.DateTime
        End If

        If sender.name = "dtpCAccDate" Then
            dtpCSettleDate.EditValue = dtpCAccDate.EditValue
            If sCTrnMode = "B" Then dtCPurchaseDate = dtpCDealDate.DateTime
        End If
    End Sub

    Private Sub CmbTranMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTranType.SelectedIndexChanged
        Try
            ' The binding is detached before InitVIRS and reattached only for OPEN, so the other
            ' modes leave gcIRS unbound.
            gcIRS.DataSource = Nothing : InitVIRS()

            ' OPEN gives B/IO, CLOSE gives S/IC, EDIT/REVERSE clears both, and FIXING gives F/II.
            ' Any other text keeps the previous values.
            Select Case cmbTranType.Text.ToUpper
                Case "OPEN"
                    sVTrnMode = "B" : sVTrnCode = "IO"
                    HandleCtrlEnable("IRS", sVTrnMode)
                    DTVIRS.Rows.Clear()
                    ' AddNewRow gives an opened deal a blank entry row straight away.
                    gcIRS.DataSource = DTVIRS : gcIRSOpenView.AddNewRow()
                Case "CLOSE"
                    sVTrnMode = "S" : sVTrnCode = "IC"
                    HandleCtrlEnable("IRS", "")
                Case "EDIT/REVERSE"
                    sVTrnMode = "" : sVTrnCode = ""
                    HandleCtrlEnable("IRS", "")
                Case "FIXING"
                    sVTrnCode = "II" : sVTrnMode = "F"
                    HandleCtrlEnable("IRS", "")
            End Select
            HandleButtonVisibility(sVTrnMode)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mode B hides all three buttons, and S and F show only btnListHolding. Any other mode,
    ''' including the empty edit/reverse mode, shows btnListTrn and btnReverse.
    ''' </summary>
    Private Sub HandleButtonVisibility(v_sTrnMode As String)
        Select Case v_sTrnMode
            Case "B"
                btnListTrn.Visible = False : btnReverse.Visible = False
                btnListHolding.Visible = False
            Case "S"
                btnListTrn.Visible = False : btnReverse.Visible = False
                btnListHolding.Visible = True
            Case "F"
                btnListTrn.Visible = False : btnReverse.Visible = False
                btnListHolding.Visible = True
            Case Else
                btnListTrn.Visible = True : btnReverse.Visible = True
                btnListHolding.Visible = False
        End Select
    End Sub

    Private Sub cmbCTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCTranType.SelectedIndexChanged
        Try
            gcIRS.DataSource = Nothing : InitCCIRS()

            Select Case cmbCTranType.Text.ToUpper
                Case "OPEN"
                    DTCCIRS.Rows.Clear()
                    gcIRS.DataSource = DTCCIRS
                    ' Unlike the IRS path, OPEN here also switches the grid's MainView to gvCCIRS.
                    ' It refreshes both fix/float combos' index enabling.
                    gcIRS.MainView = gvCCIRS : gvCCIRS.AddNewRow()
                    sCTrnCode = "XO" : sCTrnMode = "B"
                    HandleCtrlEnable("CRS", sCTrnMode)
                    HandleFloatIndexEnable(cmbCFixFloat)
                    HandleFloatIndexEnable(cmbCSwapFixFloat)
                Case "CLOSE"
                    sCTrnCode = "XC" : sCTrnMode = "S"
                    HandleCtrlEnable("CRS", "")
                Case "EDIT/REVERSE"
                    sCTrnMode = "" : sCTrnCode = ""
                    HandleCtrlEnable("CRS", "")
                Case "FIXING"
                    sCTrnCode = "XI" : sCTrnMode = "F"
                    HandleCtrlEnable("CRS", "")
            End Select

            HandleButtonVisibility(sCTrnMode)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim v_DTIRS As New DataTable
        Try
            Dim v_sCategory As String = ""

            ' Tab index 0 is IRS; every other tab is saved as CRS.
            If xtcIRS.SelectedTabPageIndex = 0 Then
                v_sCategory = "IRS"
                ' The filter keeps only rows with a non-empty fund code, and ToTable copies those
                ' rows into the table that is sent to the service.
                DTVIRS = gcIRS.DataSource : DTVIRS.DefaultView.RowFilter = "qFundCode <> ''"
                v_DTIRS = DTVIRS.DefaultView.ToTable()

                ' When bWSFlag is off, every row's TranPrice is overwritten with the fixed rate
                ' and its WSProfit is zeroed.
                If Not (bWSFlag) Then
                    For i = 0 To v_DTIRS.Rows.Count - 1
                        v_DTIRS(i)("TranPrice") = calcFixedRate.Value
                        v_DTIRS(i)("WSProfit") = 0
                    Next
                End If
            Else
                v_sCategory = "CRS"
                DTCCIRS = gcIRS.DataSource : DTCCIRS.DefaultView.RowFilter = "qFundCode <> ''"
                v_DTIRS = DTCCIRS.DefaultView.ToTable()
            End If

            ' Opening trades take their purchase date from the deal date at save time.
            If sVTrnCode = "IO" Then dtPurchaseDate = dtpDealDate.EditValue
            If sCTrnCode = "XO" Then dtCPurchaseDate = dtpCDealDate.EditValue

            ' Both flags are set before RefreshVetoCheck, so bVeto is False afterwards only if
            ' that check clears it.
            bLimitCheck = True : bVeto = True
            RefreshVetoCheck(v_sCategory)

            If bVeto = False Then
                MessageBox.Show("Veto Failed!", "Veto Check", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            CheckSecCodeExist(GetObj(v_sCategory, "StockCode").text, v_sCategory, False)
            ' An unknown stock code throws with a localised message, which the catch then routes
            ' through the presentation policy.
            If Not UtilityService.CheckRecExist("qDerLink", GetObj(v_sCategory, "StockCode").text, "aaDerSecurityPdf", "") Then
                Throw New Exception(MainMdl.MYLanguage.Str_InvalidStockCode & GetObj(v_sCategory, "StockCode").text)
            End If

            ' While approval is pending, the reason is shown on the category's approval label and
            ' nothing is saved.
            If Not CheckStockApprovalStatus(GetObj(v_sCategory, "StockCode").text) Then
                MessageBox.Show(String.Format(MainMdl.MYLanguage.Str_StockApproval, vbCrLf), MainMdl.MYLanguage.Str_PendingStockApproval, MessageBoxButtons.OK, MessageBoxIcon.Information)
                GetObj(v_sCategory, "StockApproval").Text = MainMdl.MYLanguage.Str_PendingStockApproval & ": " & GetObj(v_sCategory, "StockCode").text.ToString
                Exit Sub
            End If

            ' The approval label is cleared once the stock is approved, so no stale message
            ' survives a successful check.
            GetObj(v_sCategory, "StockApproval").Text = ""

            If GetObj(v_sCategory, "Validate").validate = True Then
                ' Category-specific values come through GetObj and GetStringValue. The fixed,
                ' float and CRS rate controls are passed directly, so each call carries both tabs'
                ' rate values.
                ProcessingService.SaveIRSTrn(v_DTIRS.DefaultView.ToTable, GetIRSDerType, GetObj(v_sCategory, "StockCode").Text, GetStringValue(v_sCategory, "TrnCode"), GetObj(v_sCategory, "DealDate").EditValue, GetObj(v_sCategory, "ValueDate").EditValue, GetObj(v_sCategory, "AccDate").EditValue, GetObj(v_sCategory, "PayDate").EditValue, GetObj(v_sCategory, "MaturityDate").EditValue, GetObj(v_sCategory, "LCD").EditValue, GetObj(v_sCategory, "NCD").EditValue, GetDateValue(v_sCategory, "PurchaseDate"), GetObj(v_sCategory, "CP").EditValue, GetObj(v_sCategory, "SettCurr").EditValue, calcFixedRate.Value, GetObj(v_sCategory, "ExcelBasis").SelectedIndex, GetObj(v_sCategory, "Frequency").Text, cmbFloatIndex.Text, calcFloatRate.Value, calcLCDFloatRate.Value, GetObj(v_sCategory, "Remarks").Text, GetObj(v_sCategory, "ValCode").Text, calcCRate.Value, calcCSwapRate.Value, calcCLCDRate.Value, CalcCLCDSwapRate.Value, cmbCFloatIndex.EditValue, cmbCSwapFloatIndex.EditValue, bIntInAdv, GetStringValue(v_sCategory, "TrnID"))
                XtraMessageBox.Show(MainMdl.MYLanguage.Str_RecordsSaved, MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' In a single-line If, the colon-joined statements belong to their branch, so each
                ' category resets only its own combo and initialiser.
                If v_sCategory = "IRS" Then cmbTranType.SelectedIndex = 0 : InitVIRS() Else cmbCTranType.SelectedIndex = 0 : InitCCIRS()
            Else
                MessageBox.Show(MainMdl.MYLanguage.Str_MissingInformation, MainMdl.MYLanguage.Str_ValidationError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
