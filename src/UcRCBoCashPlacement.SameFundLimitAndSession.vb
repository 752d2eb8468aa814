' Manages the cash placement grid: it rebuilds the grid's bound table, re-runs cash limits for
' related rows, and checks the limit results before a save. dtFormat creates the table whose
' Selection, Veto, Breach, TempTranID, Total, Injection and limit columns the other methods read
' and write through GridView1. RefreshSameFundLimit writes Veto and the limit values per row, and
' SaveCheckVetoPass then reads Veto. SaveCheckBreachPass reads the Breach column in the same way.
' ClearAndRenewSession discards the current user's temporary working transactions and draws a new
' m_SectionID.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.SecurityManager

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Looks for selected, valid rows of fund v_sFundCode whose TempTranID number is later than
    ''' v_sTempTranID. For each one it zeroes Total and Injection on every such row, then asks the
    ''' limit engine for that row's veto, tenor, threshold and maximum. IDs are compared by their
    ''' last five characters read as an integer. For an argument ending in 00120, a row ending in
    ''' 00123 qualifies because 123 &gt; 120, and a row ending in 00118 does not.
    ''' </summary>
    Private Sub RefreshSameFundLimit(ByVal v_sTempTranID As String, ByVal v_sFundCode As String)
        Try
            For i As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    Dim sFundCode As Boolean = False
                    Dim sSecCode As Boolean = False

                    ' A row counts as valid only when the lookup service returns the same fund
                    ' code it was given; the stock code is tested the same way below.
                    If CType((GridView1.GetRowCellValue(i, "qFundCode")), String).ToString = CType(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", CType((GridView1.GetRowCellValue(i, "qFundCode")), String).ToString, ""), String).ToString Then
                        sFundCode = True
                    End If
                    If CType((GridView1.GetRowCellValue(i, "qStockCode")), String).ToString = CType(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", CType((GridView1.GetRowCellValue(i, "qStockCode")), String).ToString, ""), String).ToString Then
                        sSecCode = True
                    End If
                    '---- Use the if flag to identify
                    If (sFundCode = True And sSecCode = True) Then
                        ' An empty v_sTempTranID skips every row. "N/A" on either side means there
                        ' is no number to compare, so both are excluded before Substring runs.
                        If v_sTempTranID.Length > 0 Then
                            If CType((GridView1.GetRowCellValue(i, "TempTranID")), String).ToString <> "N/A" And v_sTempTranID <> "N/A" Then
                                ' An ID shorter than five characters, or one whose last five
                                ' characters are not digits, makes Substring or the Integer
                                ' conversion throw, which ends the whole scan in the Catch.
                                If GridView1.GetRowCellValue(i, "qFundCode") = v_sFundCode _
                                    And CType(CType((GridView1.GetRowCellValue(i, "TempTranID")), String).ToString.Substring(CType((GridView1.GetRowCellValue(i, "TempTranID")), String).ToString.Length - 5), Integer) > CType(v_sTempTranID.Substring(v_sTempTranID.Length - 5), Integer) Then
                                    '----  Reset the same fund other Limit
                                    For y As Integer = 0 To GridView1.RowCount - 1
                                        ' The inner scan applies the same tests to every row, so
                                        ' row i itself, which already passed them, also has Total
                                        ' and Injection zeroed before its limits are fetched.
                                        Dim lsFundCode As Boolean = False
                                        Dim lsSecCode As Boolean = False

                                        If GridView1.GetRowCellValue(y, "Selection") = True Then
                                            If CType((GridView1.GetRowCellValue(y, "qFundCode")), String).ToString = CType(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", CType((GridView1.GetRowCellValue(y, "qFundCode")), String).ToString, ""), String).ToString Then
                                                lsFundCode = True
                                            End If
                                            If CType((GridView1.GetRowCellValue(y, "qStockCode")), String).ToString = CType(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", CType((GridView1.GetRowCellValue(y, "qStockCode")), String).ToString, ""), String).ToString Then
                                                lsSecCode = True
                                            End If
                                            If (lsFundCode = True And lsSecCode = True) Then
                                                ' And binds tighter than AndAlso, so the suffix
                                                ' comparison runs only after the fund and "N/A"
                                                ' tests pass, which keeps the three-character "N/A"
                                                ' away from Substring.
                                                If GridView1.GetRowCellValue(y, "qFundCode") = v_sFundCode _
                                                    And CType((GridView1.GetRowCellValue(y, "TempTranID")), String).ToString <> "N/A" _
                                                    AndAlso CType(CType((GridView1.GetRowCellValue(y, "TempTranID")), String).ToString.Substring(CType((GridView1.GetRowCellValue(y, "TempTranID")), String).ToString.Length - 5), Integer) > CType(v_sTempTranID.Substring(v_sTempTranID.Length - 5), Integer) Then
                                                    GridView1.SetRowCellValue(y, "Total", 0)
                                                    GridView1.SetRowCellValue(y, "Injection", 0)
                                                End If
                                            End If
                                        End If
                                    Next

                                    '---- Calling limit engine
                                    Dim rllimittenor As Integer = 0
                                    Dim rllimitveto As String = ""
                                    Dim rllimitthreshold As Double = 0
                                    Dim rllimitmax As Double = 0

                                    ' The four locals are passed ByRef for GetLimit_Cash to fill;
                                    ' the results are written only to row i, not to the other
                                    ' zeroed rows.
                                    FendarenServiceRef.FendarenServices.LimitEngineService.GetLimit_Cash(CType(GridView1.GetRowCellValue(i, "qFundCode"), String).ToString, CType(GridView1.GetRowCellValue(i, "qStockCode"), String).ToString, rllimitveto, rllimittenor, rllimitthreshold, rllimitmax, CType(GridView1.GetRowCellValue(i, "TempTranID"), String).ToString)

                                    ' Veto is stored as text, and SaveCheckVetoPass passes a row
                                    ' only when this text is exactly "True".
                                    GridView1.SetRowCellValue(i, "Veto", rllimitveto)
                                    GridView1.SetRowCellValue(i, "LimitTenor", rllimittenor)
                                    GridView1.SetRowCellValue(i, "LimitThreshold", rllimitthreshold)
                                    GridView1.SetRowCellValue(i, "LimitRuleMax", rllimitmax)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' When HandleException returns True the exception is rethrown. Otherwise it is
            ' swallowed, and the grid keeps whatever values were written before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets v_sCheckVeto to False at the first selected row whose Veto text is not "True",
    ''' including an empty string, and to True otherwise, which includes having no selected rows. A
    ''' cell that cannot be converted to String ends in the Catch, and a swallowed exception leaves
    ''' the caller's flag unchanged.
    ''' </summary>
    Private Sub SaveCheckVetoPass(ByRef v_sCheckVeto As Boolean)
        Try
            For i As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    If CType((GridView1.GetRowCellValue(i, "Veto")), String).ToString() <> "True" Then
                        v_sCheckVeto = False
                        Exit Sub
                    End If
                End If
            Next
            v_sCheckVeto = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets v_sCheckBreach to False at the first selected row marked as breached and to True when
    ''' none is. A Breach cell that cannot convert to Boolean ends in the Catch with the flag left
    ''' as the caller passed it.
    ''' </summary>
    Private Sub SaveCheckBreachPass(ByRef v_sCheckBreach As Boolean)
        Try
            For i As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    If CType(GridView1.GetRowCellValue(i, "Breach"), Boolean) = True Then
                        v_sCheckBreach = False
                        Exit Sub
                    End If
                End If
            Next
            v_sCheckBreach = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current user's temporary working-transaction rows through the limit engine
    ''' service, then draws a fresh m_SectionID from the run number generator under the key "SEC".
    ''' </summary>
    Private Sub ClearAndRenewSession()
        Try
            Dim dtFoTempWorkingTrn As New RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable
            ' The table returned by the service replaces the empty one created above.
            dtFoTempWorkingTrn = FendarenServiceRef.FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(SecurityManager.CurrentUser.U_ID)
            For i As Integer = 0 To dtFoTempWorkingTrn.Rows.Count - 1
                ' Delete on a loaded row marks it Deleted; the removal reaches the store only
                ' through the update call that follows.
                dtFoTempWorkingTrn(i).Delete()
            Next

            FendarenServiceRef.FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtFoTempWorkingTrn)
            ' The section number is renewed only after the deletes are sent, so a failure in
            ' either step leaves m_SectionID unchanged.
            m_SectionID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SEC")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's bound table from scratch. It copies the column layout of the typed
    ''' maturity-download table, adds the working columns used by the limit and save checks, rebinds
    ''' grdCshTrn and resets selection state. It also reloads dtCsh and dtProposeDeal for dtBizDate
    ''' and the chosen currency. There is no Try here, so service errors reach the caller.
    ''' </summary>
    Sub dtFormat()
        ' The grid is unbound before dt is replaced, so it stops showing the old table.
        grdCshTrn.DataSource = Nothing
        dt = Nothing
        dt = New DataTable("CASH")

        Dim sFI As String = "" : If CmbFI.SelectedText.Length > 0 Then sFI = CmbFI.SelectedText
        Dim sFundCode As String = "" : If cmbFundCode.SelectedText.Length > 0 Then sFundCode = cmbFundCode.SelectedText
        Dim sTrustee As String = "" : If cmbTrustee.SelectedText.Length > 0 Then sTrustee = cmbTrustee.SelectedText

        ' Only the schema of this empty typed table is used, not any rows.
        Dim dtCash As New RS_RadarCash.DsProCshBo.pBoCshDownloadMaturityDataTable

        If dtCash.Columns.Count > 0 Then
            For i As Integer = 0 To dtCash.Columns.Count - 1
                ' Name, type and Expression are copied, so computed columns keep their formulas in
                ' dt.
                dt.Columns.Add(dtCash.Columns(i).ColumnName, dtCash.Columns(i).DataType, dtCash.Columns(i).Expression)
            Next
        End If

        ' The loaded data goes to dtCsh and dtProposeDeal; dt itself gets no rows in this method.
        dtCsh = FendarenServices.RadarCashService.GetRCashSODCashAvailable("%%", 1, dtBizDate, CmbCurrency.Text)
        dtProposeDeal = FendarenServices.RadarCashService.GetCshProposeDealMatureToday(dtBizDate, dtLazBizDate, CType(CmbCurrency, LookUpEdit).Text)

        ' Selection decides which rows RefreshSameFundLimit and both save checks look at.
        dt.Columns.Add(New System.Data.DataColumn("Selection", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("Tenure", GetType(Integer)))
        dt.Columns.Add(New System.Data.DataColumn("Injection", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("Total", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("TranIncomeAdj", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("TotalCashAvailable", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("CashLeft", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("DatePlaced", GetType(DateTime)))
        dt.Columns.Add(New System.Data.DataColumn("Maturity", GetType(DateTime)))

        dt.Columns.Add(New System.Data.DataColumn("CashType", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("Settled", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("Placed", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("FIDealer", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("Rate", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("New", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("Breach", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("Notes", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("Approved", GetType(Boolean)))
        dt.Columns.Add(New System.Data.DataColumn("InterestDue", GetType(Decimal)))
        dt.Columns.Add(New System.Data.DataColumn("ProposeDealFlag", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("Remarks", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("Veto", GetType(String)))
        ' LimitTenor is Double, while the limit engine fills an Integer; the value is widened when
        ' the cell is set.
        dt.Columns.Add(New System.Data.DataColumn("LimitTenor", GetType(Double)))
        dt.Columns.Add(New System.Data.DataColumn("LimitThreshold", GetType(Double)))
        dt.Columns.Add(New System.Data.DataColumn("LimitRuleMax", GetType(Double)))
        ' TempTranID is compared with "N/A" and by its last five characters in
        ' RefreshSameFundLimit.
        dt.Columns.Add(New System.Data.DataColumn("TempTranID", GetType(String)))
        dt.Columns.Add(New System.Data.DataColumn("FoCshAccruedValuation", GetType(Integer)))
        dt.Columns.Add(New System.Data.DataColumn("Buffer", GetType(Decimal)))
        ' The grid is bound only after every column exists, and ForceInitialize makes it finish
        ' initializing immediately instead of waiting for first display.
        grdCshTrn.DataSource = dt
        grdCshTrn.ForceInitialize()
        InitCMB()
        btnSettlement.Enabled = True
        ' The select-all box and the batchupload flag are reset to match the new, empty table.
        chkSelectAll.Checked = False
        batchupload = False
    End Sub

    Private Sub btnBufferSetting_Click(sender As Object, e As EventArgs) Handles btnBufferSetting.Click
        ' Opens the buffer setting form modally; nothing on this control is refreshed after it
        ' closes.
        Dim ObjBufferSetting As New FormBufferSetting
        ObjBufferSetting.ShowDialog()
    End Sub

    Private Sub btnEmailPlacementSlip_Click(sender As Object, e As EventArgs) Handles btnEmailPlacementSlip.Click
        ' Opens the placement slip email form modally without passing it any grid data.
        Dim ObjEmail As New FormEmailPlacementSlip
        ObjEmail.ShowDialog()
    End Sub
End Class
