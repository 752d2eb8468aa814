' Event handlers for a deal-entry control that saves FRA transactions and loads an existing
' holding or transaction back into the grid and form fields. The list buttons open a selection
' dialog and copy the chosen rows into the grid bound to gcFRA. They fill the dates, rates and
' codes from the first row and set the form-level mode fields sTrnMode, sTrnCode, sTrnID and
' sFixFloat. Save reads those fields and the grid table back. It runs the allocation, veto,
' stock-code and approval checks in order, then posts through ProcessingService.SaveIRSTrn. Every
' handler passes exceptions to ExceptionPolicy and rethrows only when the policy asks for it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.FendarenServices

Partial Public Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' strTranCode is chosen by the mode combo: Open gives "IO", Fixing "II" and Close "IC".
        ' Terminate takes the code stored on the first filtered row.
        Dim strTranCode As String = ""
        Dim strMessage As String = ""
        Dim dtSave As DataTable = New DataTable
        Try
            ' The grid's current source is re-read so that the filter and the save both work on
            ' what the user sees.
            DTgrid = gcFRA.DataSource
            Select Case CmbTranMode.SelectedIndex
                Case 0  'OPEN
                    ' The filter stays on DTgrid's default view, so the SaveIRSTrn call below,
                    ' which re-reads that view, also sends only rows that have a fund code.
                    DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                    dtSave = DTgrid.DefaultView.ToTable
                    strTranCode = "IO"
                Case 1  'Fixing
                    dtSave = DTgrid.DefaultView.ToTable
                    strTranCode = "II"
                Case 2  'CLOSE
                    dtSave = DTgrid.DefaultView.ToTable
                    strTranCode = "IC"
                Case 3  'TERMINATE 
                    DTgrid.DefaultView.RowFilter = "qFundCode <> ''"
                    dtSave = DTgrid.DefaultView.ToTable
                    ' An empty filtered table makes dtSave(0) throw, and the Catch block handles
                    ' that case.
                    strTranCode = dtSave(0).Item("qTrnCode")
            End Select

            ' The loop walks DTgrid.Rows, not the filtered view, so every row gets the fixed rate
            ' as TranPrice, including rows the filter hides.
            If bWSFlag = False Then
                For i As Integer = 0 To DTgrid.Rows.Count - 1
                    DTgrid(i).Item("TranPrice") = calcFixRate.Value
                Next
            End If

            ' A failed allocation check shows its message and leaves the form unchanged. Exit Try
            ' skips the rest of the save without going to the Catch block.
            If Not AllocateUnitValidation(strMessage) Then
                Microsoft.VisualBasic.MsgBox(strMessage, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MYLanguage.Str_Error)
                Exit Try
            End If
            ' bVeto is reset to True before each check, and only RefreshVetoCheck can turn it
            ' False. A stale False from an earlier run therefore cannot block this save.
            bVeto = True
            RefreshVetoCheck()
            If Not bVeto Then
                MessageBox.Show("Veto Failed!", "Veto Check", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Try
            End If

            CheckSecCodeExist(False)

            ' The stock code must exist as qDerLink in aaDerSecurityPdf. The thrown exception goes
            ' to the presentation policy instead of a message box.
            If Not UtilityService.CheckRecExist("qDerLink", txtStockCode.Text, "aaDerSecurityPdf", "") Then
                Throw New Exception(MYLanguage.Str_InvalidStockCode & txtStockCode.Text)
            End If

            ' While approval is pending, the label keeps showing the stock code so the user can
            ' see why nothing was saved.
            If Not CheckStockApprovalStatus(txtStockCode.Text) Then
                MessageBox.Show(String.Format(MYLanguage.Str_StockApproval, vbCrLf),
                                MYLanguage.Str_PendingStockApproval, MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                LblStockApproval.Text = MYLanguage.Str_PendingStockApproval & ": " & txtStockCode.Text.ToString
                Exit Try
            Else
                ' The label is cleared on success so that an earlier pending notice does not stay
                ' on screen.
                LblStockApproval.Text = ""
            End If
            ' The deal date is passed twice, and 01-01-3000 is passed as a fixed date. The
            ' frequency argument is the month span, for example end month 6 minus start month 3
            ' gives GetFrequency(3).
            ProcessingService.SaveIRSTrn(DTgrid.DefaultView.ToTable, "2", txtStockCode.Text, strTranCode, dtpDealDate.EditValue, dtpDealDate.EditValue, dtpAccDate.EditValue, dtpPayDate.EditValue, CDate("01-01-3000"), dtpStartPeriod.EditValue, dtpEndPeriod.EditValue, dtPurchaseDate, cmbCounterParty.Text, cmbSettCurr.Text, calcFixRate.Value, GetExcelBasis(), GetFrequency(CInt(txtEndMonth.Text) - CInt(txtStartMonth.Text)), cmbFloatIndex.Text, calcFloatRate.Value, calcFloatRate.Value, mmRemarks.Text, txtValCode.Text, 0, 0, 0, 0, "", "", False, sTrnID)
            DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a successful save the form is reinitialised and the mode is set back to Open,
            ' index 0.
            Initialize()
            dtSave.Clear()

            CmbTranMode.SelectedIndex = 0
        Catch ex As Exception
            ' HandleException returning True means the policy wants the exception to reach the
            ' caller, so it is rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Dim sTrnID As String = ""
        Dim sParcelID As String = ""
        Dim dtTrn As Date
        Dim iTrnType As Integer
        Dim sStockCode As String = ""
        Dim dblTtlFaceValue As Double = 0

        Try
            ' The grid is emptied before the dialog opens, so a cancelled or empty selection
            ' leaves no old rows behind.
            gcFRA.DataSource = Nothing
            Dim Frm As New FormIRSHolding("FRA")
            Cursor = Cursors.WaitCursor
            Frm.ShowDialog()

            DTgrid = New DataTable
            ' sParcelID, dtTrn, sTrnID, iTrnType and sStockCode are handed to the dialog. The
            ' filter and lookups below depend on their values after this call.
            DTgrid = Frm.ReturnSelectedMethod(sParcelID, dtTrn, sTrnID, iTrnType, sStockCode)
            ' A Nothing result only restores the cursor and leaves the grid empty.
            If DTgrid Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            Else
                Cursor = Cursors.Default
            End If

            ' Type 0 keeps rows of the chosen parcel, and type 1 keeps rows of the chosen master
            ' transaction. Any other value leaves the new table's view unfiltered.
            Select Case iTrnType
                Case 0 'Open
                    DTgrid.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                Case 1 'Fixing & Close
                    DTgrid.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sTrnID)
            End Select

            Dim dt As DataTable = New DataTable
            ' The filtered rows are copied into a new table, which becomes the grid source.
            dt = DTgrid.DefaultView.ToTable
            If dt.Rows.Count > 0 Then
                Dim strCurrency As String = ""
                strCurrency = UtilityService.GetStockCurrency(sStockCode)
                LoadCmbCtrl(cmbFundCode, Nothing)   'reset filter to All Fund
                RadarPortFolioService.IRSDTwithLimit(dt, sStockCode, strCurrency, "S", 0, dtBizDate, False)

                ' A new close (sTrnMode "S" without an edit in progress) flips the sign of each
                ' face value, so 1,000,000 is shown as -1,000,000.
                If sTrnMode = "S" And Not bEditTrn Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        dt(i)("UnitFaceValue") = -dt(i)("UnitFaceValue")
                    Next
                End If
                ' For every mode except close, the transaction price starts at the holding's fixed
                ' rate.
                If sTrnMode <> "S" Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        dt(i)("TranPrice") = dt(i)("FixedRate")
                    Next
                End If
                gcFRA.DataSource = dt
                Me.txtStockCode.Text = sStockCode
                cmbSettCurr.SetMyValue(strCurrency)
                Dim sCPcode As String
                sCPcode = UtilityService.GetDesc("qCPCode", "aaDerSecurityPdf", "qStockCode", sStockCode, "")
                ' Both an empty string and "0" count as no counterparty, and the load stops with
                ' an error.
                If sCPcode = "" Or sCPcode = "0" Then
                    Throw New Exception(MYLanguage.Str_UnableToGetCP)
                Else

                    cmbCounterParty.SetMyValue(sCPcode)

                End If
                Me.calcFloatRate.Value = 0
                If sTrnMode <> "S" Then
                    Me.calcFixRate.Value = dt(0)("WSPrice")
                Else
                    Me.calcFixRate.Value = 0
                End If

                Me.cmbExcelBasis.SelectedIndex = dt(0)("DayCountBasis")
                Me.txtValCode.Text = dt(0)("ValCode")
                Me.dtpStartPeriod.Text = dt(0)("LCD")
                Me.dtpEndPeriod.Text = dt(0)("NCD")
                Me.dtpPayDate.Text = dt(0)("LCD")
                dtPurchaseDate = dt(0)("PurchaseDate")
                cmbFloatIndex.SetMyValue(dt(0)("FloatIndex"))
                ' DateDiff counts month boundaries crossed. For example, PurchaseDate 15 Jan and
                ' LCD 15 Apr give a start month of 3. An NCD of 15 Jul then gives an end month of
                ' 3 + 3 = 6.
                txtStartMonth.Text = DateDiff(DateInterval.Month, dt(0)("PurchaseDate"), dt(0)("LCD"))
                txtEndMonth.Text = DateDiff(DateInterval.Month, dt(0)("LCD"), dt(0)("NCD")) + CInt(txtStartMonth.Text)
                ' The number of months per period is 12 divided by the payment frequency, so a
                ' frequency of 4 gives 3. A frequency of 0 would fail here.
                txtMonth.Text = CInt(12 / dt(0)("Frequency"))
                Me.lblID.Text = MYLanguage.Col_ParcelID & ": " & sParcelID

                ' The total face value sums the displayed rows after any sign flip above. That sum
                ' decides the fixed/float choice that follows.
                dblTtlFaceValue = dt.Compute("Sum(UnitFaceValue)", Nothing)
                Me.calcTtlFaceValue.Value = dblTtlFaceValue
                ' Fixing with a total of zero or less, and close with a total of zero or more,
                ' select Fixed. Every other case selects Float, including any other mode. For
                ' example, a close with a total of -500 becomes Float.
                If dblTtlFaceValue <= 0 And sTrnMode = "F" Then
                    Me.cmbFixFloat.SelectedIndex = 0 'Fixed
                    sFixFloat = "FIX"
                ElseIf sTrnMode = "S" And dblTtlFaceValue >= 0 Then
                    Me.cmbFixFloat.SelectedIndex = 0 'Fixed
                    sFixFloat = "FIX"
                Else
                    Me.cmbFixFloat.SelectedIndex = 1 'Float
                    sFixFloat = "FLO"
                End If

                CType(Me.gcFRA.MainView, GridView).BestFitColumns()

                ControlEnable({dtpDealDate, dtpAccDate, calcFloatRate}, True)
                ' sTrnCode still holds the code from the last edited transaction, so the pay date
                ' is enabled only when that code was "II".
                If sTrnCode = "II" Then ControlEnable({dtpPayDate}, True)
                mmRemarks.Enabled = True

                ' For a loaded holding, the fund, allocation and fixed-rate columns are locked, so
                ' users edit only the header fields.
                gccFundCode.OptionsColumn.AllowEdit = False
                gccAllocateUnit.OptionsColumn.AllowEdit = False
                gccFixedRate.OptionsColumn.AllowEdit = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnListTrn_Click(sender As Object, e As EventArgs) Handles btnListTrn.Click
        Try

            Dim Frm As New FormIRSTrnListing("E")
            Frm.SetIRSType("FRA")
            Frm.ShowDialog()
            Dim sParcelID As String = ""
            Dim sListTrnID As String = ""
            Dim dtb As DataTable = New DataTable
            ' The edit path runs only when bEditTrn is set and the dialog returned at least one
            ' row. Otherwise nothing changes.
            dtb = Frm.GetIRSTrn(sParcelID, sListTrnID)

            If bEditTrn = True And dtb.Rows.Count > 0 Then
                ' bCalc stays False for the whole load. It is set True only at the end, just
                ' before the veto check.
                bCalc = False
                LoadCmbCtrl(cmbFundCode, Nothing)   'reset filter to All Fund

                Dim dr As DataRow = dtb(0)
                If dr IsNot Nothing Then

                    sTrnID = dr("qEventTrxID")
                    sTrnCode = dr("qTrnCode")

                    ' The stored transaction code maps to the form mode: open to "B", close to "S"
                    ' and fixing to "II"'s mode "F". Unknown codes clear the mode.
                    Select Case sTrnCode
                        Case "IO"
                            sTrnMode = "B"
                        Case "IC"
                            sTrnMode = "S"
                        Case "II"
                            sTrnMode = "F"
                        Case Else
                            sTrnMode = ""
                    End Select

                    ' Fixing uses the sign of the cumulative face value, where negative means
                    ' Fixed. Close uses UnitFaceValue, where positive means Fixed and negative
                    ' means Float. Other codes treat negative as Fixed. A close with zero face
                    ' value falls through to Float.
                    If sTrnCode = "II" Then
                        If dr("CummFV") < 0 Then
                            ' Changing SelectedIndex can raise the combo's SelectedIndexChanged
                            ' handler, which sets sFixFloat and calls SetFaceValue. The explicit
                            ' assignment keeps sFixFloat correct even when the index does not
                            ' change.
                            Me.cmbFixFloat.SelectedIndex = 0 'Fixed
                            sFixFloat = "FIX"
                        Else
                            Me.cmbFixFloat.SelectedIndex = 1 'Float
                            sFixFloat = "FLO"
                        End If
                    ElseIf dr("UnitFaceValue") > 0 And dr("qTrnCode") = "IC" Then
                        Me.cmbFixFloat.SelectedIndex = 0 'Fixed
                        sFixFloat = "FIX"
                    ElseIf dr("UnitFaceValue") < 0 And dr("qTrnCode") = "IC" Then
                        Me.cmbFixFloat.SelectedIndex = 1 'Float
                        sFixFloat = "FLO"
                    ElseIf dr("UnitFaceValue") < 0 Then
                        Me.cmbFixFloat.SelectedIndex = 0 'Fixed
                        sFixFloat = "FIX"
                    Else
                        Me.cmbFixFloat.SelectedIndex = 1 'Float
                        sFixFloat = "FLO"
                    End If

                    txtStockCode.Text = dr("qStockCode")
                    cmbFloatIndex.SetMyValue(dr("FloatIndex"))
                    cmbCounterParty.SetMyValue(dr("qCPCode"))
                    cmbSettCurr.SetMyValue(dr("SettCurrency"))
                    calcFloatRate.Value = dr("TranYTM")
                    ' Fixing shows the cumulative face value and other codes show the unit face
                    ' value. Setting EditValue can run SetFaceValue through its change handler.
                    calcTtlFaceValue.EditValue = IIf(sTrnCode = "II", dr("CummFV"), dr("UnitFaceValue"))
                    SetFaceValueAppearance()
                    dtpDealDate.DateTime = dr("TradeDate")
                    dtpAccDate.DateTime = dr("AccDate")
                    dtpStartPeriod.DateTime = dr("LCD")
                    dtpEndPeriod.DateTime = dr("NCD")
                    dtpPayDate.DateTime = dr("PayDate")
                    dtPurchaseDate = dr("PurchaseDate")
                    mmRemarks.Text = dr("Remarks")
                    calcFixRate.Value = dr("FixedRate")
                    cmbExcelBasis.SelectedIndex = dr("DayCountBasis")
                    txtValCode.Text = dr("ValCode")
                    ' Here the start month is counted from TradeDate. The holding path counts it
                    ' from PurchaseDate.
                    txtStartMonth.Text = DateDiff(DateInterval.Month, dr("TradeDate"), dr("LCD"))
                    txtEndMonth.Text = DateDiff(DateInterval.Month, dr("LCD"), dr("NCD")) + CInt(txtStartMonth.Text)
                    txtMonth.Text = CInt(12 / dr("Frequency"))

                    ' IRSDTwithLimit is called with "B" and the accounting date for every
                    ' transaction code.
                    RadarPortFolioService.IRSDTwithLimit(dtb, txtStockCode.Text.ToString, cmbSettCurr.EditValue, "B", 0, dtpAccDate.DateTime, False)

                    If sTrnCode = "II" Then
                        CtrlVisibility(objFixing, True)
                        ' For fixing, the UnitFaceValue column is overwritten with the cumulative
                        ' face value so the grid shows the holding.
                        For i As Integer = 0 To dtb.Rows.Count - 1
                            dtb(i)("UnitFaceValue") = dtb(i)("CummFV")
                        Next
                        ControlEnable({dtpDealDate, dtpAccDate, dtpPayDate, calcFloatRate}, True)

                        gccFundCode.OptionsColumn.AllowEdit = False
                        gccAllocateUnit.OptionsColumn.AllowEdit = False
                        gccFixedRate.OptionsColumn.AllowEdit = False
                        gccVetoErr.Visible = False
                    ElseIf sTrnCode = "IO" Then
                        CtrlVisibility(objFixing, False)
                        ControlEnable(objEdit, True)
                        ' Only an open transaction unlocks the edit controls and period fields and
                        ' shows the veto-error column.
                        ControlEnable({txtEndMonth, txtStartMonth, dtpStartPeriod, calcFloatRate, dtpEndPeriod}, True)
                        gccVetoErr.Visible = True
                    Else
                        CtrlVisibility(objFixing, False)
                        ControlEnable({dtpDealDate, dtpAccDate, calcFloatRate}, True)
                        gccFundCode.OptionsColumn.AllowEdit = False
                        gccAllocateUnit.OptionsColumn.AllowEdit = False
                        gccFixedRate.OptionsColumn.AllowEdit = False
                        gccVetoErr.Visible = False
                    End If

                    mmRemarks.Enabled = True

                    ' AcceptChanges marks the loaded and overwritten values as unchanged before
                    ' the table is bound.
                    dtb.AcceptChanges()
                    gcFRA.DataSource = dtb

                    gvFRA.BestFitColumns()

                    Dim strTransaction As String = ""
                    ' The mode is set again here together with the captions. Fixing relabels the
                    ' allocation column and the total as holdings.
                    Select Case sTrnCode
                        Case "IO" 'Open
                            strTransaction = MYLanguage.Str_FRAOpen
                            sTrnMode = "B"
                            gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
                            LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
                        Case "II" 'Fixing
                            strTransaction = MYLanguage.Str_FRAFixing
                            sTrnMode = "F"
                            gccAllocateUnit.Caption = MYLanguage.Col_Holding
                            LblTtlFaceValue.Text = MYLanguage.Col_TotalHolding
                        Case "IC" 'Close
                            strTransaction = MYLanguage.Str_FRAClose
                            ' A close keeps its stored pay date and does not allow it to be
                            ' edited.
                            ControlEnable({dtpPayDate}, False)
                            sTrnMode = "S"
                            gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
                            LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
                    End Select
                    LblInformation.Text = MYLanguage.Str_FRAEditAgreement & "(" & strTransaction & ")"
                    Me.lblID.Text = MYLanguage.Col_TranID & ": " & sTrnID
                End If
                ' bCalc is restored, and the veto check runs once against the fully loaded grid.
                bCalc = True
                RefreshVetoCheck()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFixFloat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFixFloat.SelectedIndexChanged
        Try
            ' sender is late-bound, so this handler works only for a sender with a SelectedIndex
            ' property. Index 0 means Fixed and any other index means Float.
            If sender.selectedindex = 0 Then ' FIXED
                sFixFloat = "FIX"
            Else ' FLOAT
                sFixFloat = "FLO"
            End If

            ' The face value is recomputed after every fixed/float change so that it matches the
            ' new side.
            SetFaceValue()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub calcTtlFaceValue_EditValueChanged(sender As Object, e As EventArgs) Handles calcTtlFaceValue.EditValueChanged
        Try
            ' Every edit of the total face value recomputes the face value through SetFaceValue.
            SetFaceValue()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' The mode is set back to Open before Initialize runs.
            Me.CmbTranMode.SelectedIndex = 0
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
