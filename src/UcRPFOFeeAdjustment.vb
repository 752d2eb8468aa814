' A user control for adjusting the fees on position transaction rows. The user picks a stock code
' (or ALL) and an omnibus group, and LoadGrid fetches the matching rows into DTStock, which is
' bound to the grid. As fee cells are edited, the row's VAT and NetProceed are recalculated in
' place. Saving updates OmgeoFlag on modified rows, sends the whole table to the RadarStock
' service and then resets the control through Init. Both lookups share one set of handlers that
' fill their lists only on demand, and every handler passes exceptions to the "PresentationPolicy"
' exception policy.
Imports FendarenServiceRef

Public Class UcRPFOFeeAdjustment
    ''' <summary>
    ''' Starts empty. LoadGrid replaces this reference with each fetched table and Init clears it,
    ''' so the edit and save handlers always act on the rows from the most recent load.
    ''' </summary>
    Dim DTStock As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

#Region "Initialization"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both lookups share these three handlers, and LoadCmbCtrl tells them apart by control
        ' name, so renaming either control stops its list from loading.
        AddHandler CmbStock.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStock.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStock.Spin, AddressOf CmbControl_Spin

        AddHandler CmbOmnibusGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbOmnibusGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbOmnibusGroup.Spin, AddressOf CmbControl_Spin


    End Sub
    Private Sub ApplyUIText()
        Try
            LblStockCode.Text = MYLanguage.Lbl_StockCode
            LblOmnibusGroup.Text = MYLanguage.Lbl_OmnibusGroup

            GvColVATF.Caption = MYLanguage.Col_FVAT
            GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
            GvColTransactionLevy.Caption = MYLanguage.Col_FTransactionLevy

            BtnSave.Text = MYLanguage.Btn_Save

            CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_SelectStockCode)
            CmbOmnibusGroup.SuperTip = GetSuperTips(MYLanguage.Stt_OmnibusGroup, MYLanguage.Stc_OmnibusGroup)
            BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveAll)

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown. Every handler in this control
            ' follows the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region
#Region "Generic Methodology"
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            ' Only the Plus button fills the list. It is reloaded on each press with no search
            ' key, so the stock list always gets its ALL row.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Reloads the full list and opens it. The typed text is not passed as a search key.
            If sender.Text <> Nothing Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Try
            ' Dispatches on the upper-cased control name. Any other control name falls through and
            ' loads nothing.
            Select Case v_ObjCtrl.Name.ToUpper
                Case "CMBSTOCK"
                    Dim v_CMBValue As String
                    Dim v_CMBDesc As String
                    Dim v_CMBWidth As String
                    v_CMBValue = "qStockCode|StockName"
                    v_CMBDesc = "Stock Code|Stock Name"
                    v_CMBWidth = "100|250"
                    Dim DTCmbData As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' Fetches the distinct stock codes in FoEqtPositionTrn where Uploaded = 'F',
                    ' narrowed by v_skey when a key is given.
                    DTCmbData = FendarenServices.UtilityService.GetLookUpData("DISTINCT(qStockCode)", "FoEqtPositionTrn", v_skey, "Uploaded = 'F'", Nothing, Nothing)
                    ' The ALL row is added only when there is no key and at least one code was
                    ' found. It is inserted at index 0 so it shows first, and choosing it makes
                    ' LoadGrid query with "%%".
                    If DTCmbData.Rows.Count > 0 AndAlso v_skey = Nothing Then
                        Dim DRData As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        DRData = DTCmbData.NewGeneralLookUpRow
                        DRData("qStockCode") = "ALL"
                        DTCmbData.Rows.InsertAt(DRData, 0)
                    End If

                    If DTCmbData.Rows.Count > 0 Then
                        'Insert StockName into DTCmbData
                        Dim newColumn As DataColumn = New DataColumn("StockName", GetType(String))
                        DTCmbData.Columns.Add(newColumn)
                        ' Each real code costs one GetDesc call against aaAAASecuritySdf, so 50
                        ' codes mean 50 service calls. The ALL row gets a fixed name instead.
                        For RowNo = 0 To (DTCmbData.Rows.Count - 1)
                            If DTCmbData(RowNo)("qStockCode") <> "ALL" Then
                                DTCmbData(RowNo)("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", _
                                                                                                DTCmbData(RowNo)("qStockCode").ToString, "")
                            Else
                                DTCmbData(RowNo)("StockName") = "All Stocks"
                            End If
                        Next
                    End If

                    ' The pipe-separated field names, headers and widths are matched by position,
                    ' for example qStockCode with "Stock Code" at width 100.
                    SetCMB(v_ObjCtrl, DTCmbData, v_CMBValue, v_CMBDesc, v_CMBWidth, 0, 0)
                Case "CMBOMNIBUSGROUP"
                    QuickCMBLoad("FUNDGRPSDF_OMNIBUS", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            ' Marking the spin as handled stops the arrow keys or mouse wheel from stepping
            ' through the list. The value then changes only by explicit selection, since each
            ' change reloads the grid.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
    Private Sub CmbStock_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStock.EditValueChanged
        Try
            ' A cleared stock selection, such as the one Init makes, leaves the grid as it is.
            If CmbStock.EditValue <> Nothing Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            ' Cleared (DBNull) cells skip recalculation.
            If IsDBNull(e.Value) Then Exit Sub
            ' An edit to any of these seven fee columns recomputes VAT from BrokerageFee. The tax
            ' rate is looked up for code BROFEEEQ by trade date, the counterparty's country, fund,
            ' stock and counterparty.
            If e.Column.FieldName = "BrokerageFee" Or e.Column.FieldName = "ClearingFee" Or e.Column.FieldName = "StampDuty" Or e.Column.FieldName = "OtherFee" Or e.Column.FieldName = "VATF" Or e.Column.FieldName = "SalesTax" Or e.Column.FieldName = "TransactionLevy" Then
                Dim VCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountry", "aaAAACounterPartySdf", "qCPCode", DTStock(e.RowHandle)("qCPCode").ToString, "")
                Dim v_GSTRate As Decimal
                v_GSTRate = CDec(FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("BROFEEEQ", CDate(DTStock(e.RowHandle)("TradeDate")), VCountryCode, DTStock(e.RowHandle)("qFundCode").ToString, DTStock(e.RowHandle)("qStockCode").ToString, DTStock(e.RowHandle)("qCPCode").ToString))
                ' Rounds to two decimals with midpoints away from zero. For example, with decimal
                ' values, 150.50 × 0.05 = 7.525 gives 7.53, where banker's rounding would give
                ' 7.52.
                DTStock(e.RowHandle)("VAT") = Math.Round(DTStock(e.RowHandle)("BrokerageFee") * v_GSTRate, 2, MidpointRounding.AwayFromZero)
                Dim v_Total As Double
                ' The total sums all eight charges, including the VAT just written.
                v_Total = CDbl(DTStock(e.RowHandle)("BrokerageFee")) + CDbl(DTStock(e.RowHandle)("ClearingFee")) + CDbl(DTStock(e.RowHandle)("StampDuty")) + CDbl(DTStock(e.RowHandle)("OtherFee")) + CDbl(DTStock(e.RowHandle)("VAT")) + CDbl(DTStock(e.RowHandle)("VATF")) + CDbl(DTStock(e.RowHandle)("SalesTax")) + CDbl(DTStock(e.RowHandle)("TransactionLevy"))
                ' GSTRevCharge is reset to zero on every fee edit but left unchanged when VAT is
                ' edited directly.
                DTStock(e.RowHandle)("GSTRevCharge") = 0
                ' Both branches give the same figure. For example, GrossProceed 10000 and total
                ' 37.53 give NetProceed 9962.47 whether or not qTrnCode is "SS".
                If DTStock(e.RowHandle)("qTrnCode").ToString = "SS" Then
                    DTStock(e.RowHandle)("NetProceed") = DTStock(e.RowHandle)("GrossProceed") - v_Total
                Else
                    DTStock(e.RowHandle)("NetProceed") = DTStock(e.RowHandle)("GrossProceed") + (v_Total * -1)
                End If
            ElseIf e.Column.FieldName = "VAT" Then
                Dim v_Total As Double
                v_Total = (CDbl(DTStock(e.RowHandle)("BrokerageFee")) + CDbl(DTStock(e.RowHandle)("ClearingFee")) + CDbl(DTStock(e.RowHandle)("StampDuty")) + CDbl(DTStock(e.RowHandle)("OtherFee")) + CDbl(DTStock(e.RowHandle)("VATF")) + CDbl(DTStock(e.RowHandle)("SalesTax")) + CDbl(DTStock(e.RowHandle)("TransactionLevy")) + e.Value)

                If DTStock(e.RowHandle)("qTrnCode").ToString = "SS" Then
                    DTStock(e.RowHandle)("NetProceed") = DTStock(e.RowHandle)("GrossProceed") - v_Total
                Else
                    DTStock(e.RowHandle)("NetProceed") = DTStock(e.RowHandle)("GrossProceed") + (v_Total * -1)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Try
            ' With no rows loaded, the user gets a warning and nothing is sent.
            If DTStock.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NotDateSaved, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If MessageBox.Show("Confirm Saving Fee Adjustment(s)?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' Flag transitions apply only to rows in the Modified state. M, M1, C1, C2 and D
                ' become PA, RA becomes RB, RN becomes RM, and any other flag is left as it is.
                For Each dr As RS_RadarStock.DsProEqtFo.FoEqtPositionTrnRow In DTStock.Rows
                    If dr.RowState = DataRowState.Modified Then
                        If dr.OmgeoFlag.Equals("M") OrElse dr.OmgeoFlag.Equals("M1") OrElse dr.OmgeoFlag.Equals("C1") OrElse dr.OmgeoFlag.Equals("C2") OrElse dr.OmgeoFlag.Equals("D") Then
                            dr.OmgeoFlag = "PA"
                        ElseIf dr.OmgeoFlag.Equals("RA") Then
                            dr.OmgeoFlag = "RB"
                        ElseIf dr.OmgeoFlag.Equals("RN") Then
                            dr.OmgeoFlag = "RM"
                        End If
                    End If
                Next
                ' The whole table, including the flag changes above, is passed in one call.
                FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(DTStock)
                MessageBox.Show("Adjustment Saved Successfully.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears both selections and the grid after a successful save.
                Init()
            End If
        Catch ex As Exception
            ' A concurrency failure is recognised only by this message prefix. Reloading replaces
            ' DTStock, which throws away the user's edits and the flag changes made above.
            If ex.Message.StartsWith("Concurrency violation:") = True Then
                MessageBox.Show("Save failed. Some data has been modified while you trying to save. The data will be automatic refresh. " + Environment.NewLine _
                     + "Please verify the data, make your changes and try to save again.", "Failed to save", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                If CmbStock.EditValue <> Nothing Then
                    LoadGrid()
                End If
            Else
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End If
        End Try
    End Sub

    Private Sub CmbOmnibusGroup_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbOmnibusGroup.EditValueChanged
        Try
            ' The group filter is meaningful only alongside a stock, so the user is sent back to
            ' the stock lookup first.
            If CmbStock.EditValue = Nothing Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectStockCode, MYLanguage.Str_StockCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CmbStock.Focus()
                Exit Sub
            End If
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Generic Method"

    Private Sub Init()
        Try
            ' Clearing the group first can fire its change handler while a stock is still
            ' selected, which reloads the grid. The unbinding and Clear below then discard that
            ' load.
            CmbOmnibusGroup.EditValue = Nothing
            CmbStock.EditValue = Nothing

            GridTran.DataSource = Nothing
            DTStock.Clear()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            ' Callers check EditValue for Nothing first, because ToString on Nothing would throw
            ' here. ALL is sent as the "%%" pattern.
            If CmbStock.EditValue.ToString = "ALL" Then

                ' The group is passed by its display Text rather than its EditValue, so it is
                ' empty when no group is chosen.
                DTStock = FendarenServices.RadarStockService.GetFoEqtPositionTrnByAll_F("%%", CmbOmnibusGroup.Text)
            Else
                DTStock = FendarenServices.RadarStockService.GetFoEqtPositionTrnByAll_F(CmbStock.EditValue.ToString, CmbOmnibusGroup.Text)
            End If

            GridTran.DataSource = DTStock
            ' Sizes the columns to the freshly bound data.
            CType(GridTran.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region
End Class
